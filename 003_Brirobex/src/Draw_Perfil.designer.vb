Partial Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Med_DLabel As System.Windows.Forms.Label
        Dim Quant_DLabel As System.Windows.Forms.Label
        Dim Quant_ALabel As System.Windows.Forms.Label
        Dim Med_CLabel As System.Windows.Forms.Label
        Dim Med_ALabel As System.Windows.Forms.Label
        Dim Quant_CLabel As System.Windows.Forms.Label
        Dim Quant_BLabel As System.Windows.Forms.Label
        Dim Med_BLabel As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Codigo_AutoLabel1 As System.Windows.Forms.Label
        Dim CodigoLabel2 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Draw_Perfil))
        Me.lblMedVidro = New System.Windows.Forms.Label
        Me.Quant_ATextBox = New System.Windows.Forms.TextBox
        Me.Med_DTextBox = New System.Windows.Forms.TextBox
        Me.Quant_DTextBox = New System.Windows.Forms.TextBox
        Me.Med_CTextBox = New System.Windows.Forms.TextBox
        Me.Quant_CTextBox = New System.Windows.Forms.TextBox
        Me.Med_ATextBox = New System.Windows.Forms.TextBox
        Me.Med_BTextBox = New System.Windows.Forms.TextBox
        Me.Quant_BTextBox = New System.Windows.Forms.TextBox
        Me.Modo = New System.Windows.Forms.CheckBox
        Me.chkA = New System.Windows.Forms.CheckBox
        Me.chkB = New System.Windows.Forms.CheckBox
        Me.chkD = New System.Windows.Forms.CheckBox
        Me.chkC = New System.Windows.Forms.CheckBox
        Me.chkRecto = New System.Windows.Forms.RadioButton
        Me.chkInclinado = New System.Windows.Forms.RadioButton
        Me.Cod_PerfilComboBox = New System.Windows.Forms.ComboBox
        Me.NPerfilLarg = New System.Windows.Forms.NumericUpDown
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Painel = New System.Windows.Forms.PictureBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.NPerfilAlt = New System.Windows.Forms.NumericUpDown
        Me.Codigo_AutoTextBox5 = New System.Windows.Forms.TextBox
        Me.CodigoTextBox4 = New System.Windows.Forms.TextBox
        Me.lblQuant = New System.Windows.Forms.Label
        Me.lblCodWork = New System.Windows.Forms.Label
        Me.Quant_A2TextBox = New System.Windows.Forms.TextBox
        Me.Med_D2TextBox = New System.Windows.Forms.TextBox
        Me.Quant_D2TextBox = New System.Windows.Forms.TextBox
        Me.Med_C2TextBox = New System.Windows.Forms.TextBox
        Me.Quant_C2TextBox = New System.Windows.Forms.TextBox
        Me.Med_A2TextBox = New System.Windows.Forms.TextBox
        Me.Med_B2TextBox = New System.Windows.Forms.TextBox
        Me.Quant_B2TextBox = New System.Windows.Forms.TextBox
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtDescricao = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtAltura = New System.Windows.Forms.TextBox
        Me.txtLargura = New System.Windows.Forms.TextBox
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtTotalPerfil = New System.Windows.Forms.TextBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrntDoc1 = New Brirobex.PrntDoc
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtPerfil = New System.Windows.Forms.TextBox
        Med_DLabel = New System.Windows.Forms.Label
        Quant_DLabel = New System.Windows.Forms.Label
        Quant_ALabel = New System.Windows.Forms.Label
        Med_CLabel = New System.Windows.Forms.Label
        Med_ALabel = New System.Windows.Forms.Label
        Quant_CLabel = New System.Windows.Forms.Label
        Quant_BLabel = New System.Windows.Forms.Label
        Med_BLabel = New System.Windows.Forms.Label
        Label34 = New System.Windows.Forms.Label
        Codigo_AutoLabel1 = New System.Windows.Forms.Label
        CodigoLabel2 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        CType(Me.NPerfilLarg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NPerfilAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Med_DLabel
        '
        Med_DLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Med_DLabel.AutoSize = True
        Med_DLabel.BackColor = System.Drawing.Color.Transparent
        Med_DLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Med_DLabel.Location = New System.Drawing.Point(156, 113)
        Med_DLabel.Name = "Med_DLabel"
        Med_DLabel.Size = New System.Drawing.Size(42, 13)
        Med_DLabel.TabIndex = 23
        Med_DLabel.Text = "Med D:"
        '
        'Quant_DLabel
        '
        Quant_DLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Quant_DLabel.AutoSize = True
        Quant_DLabel.BackColor = System.Drawing.Color.Transparent
        Quant_DLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Quant_DLabel.Location = New System.Drawing.Point(156, 87)
        Quant_DLabel.Name = "Quant_DLabel"
        Quant_DLabel.Size = New System.Drawing.Size(50, 13)
        Quant_DLabel.TabIndex = 21
        Quant_DLabel.Text = "Quant D:"
        '
        'Quant_ALabel
        '
        Quant_ALabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Quant_ALabel.AutoSize = True
        Quant_ALabel.BackColor = System.Drawing.Color.Transparent
        Quant_ALabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Quant_ALabel.Location = New System.Drawing.Point(13, 35)
        Quant_ALabel.Name = "Quant_ALabel"
        Quant_ALabel.Size = New System.Drawing.Size(49, 13)
        Quant_ALabel.TabIndex = 9
        Quant_ALabel.Text = "Quant A:"
        '
        'Med_CLabel
        '
        Med_CLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Med_CLabel.AutoSize = True
        Med_CLabel.BackColor = System.Drawing.Color.Transparent
        Med_CLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Med_CLabel.Location = New System.Drawing.Point(13, 113)
        Med_CLabel.Name = "Med_CLabel"
        Med_CLabel.Size = New System.Drawing.Size(41, 13)
        Med_CLabel.TabIndex = 19
        Med_CLabel.Text = "Med C:"
        '
        'Med_ALabel
        '
        Med_ALabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Med_ALabel.AutoSize = True
        Med_ALabel.BackColor = System.Drawing.Color.Transparent
        Med_ALabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Med_ALabel.Location = New System.Drawing.Point(13, 61)
        Med_ALabel.Name = "Med_ALabel"
        Med_ALabel.Size = New System.Drawing.Size(41, 13)
        Med_ALabel.TabIndex = 11
        Med_ALabel.Text = "Med A:"
        '
        'Quant_CLabel
        '
        Quant_CLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Quant_CLabel.AutoSize = True
        Quant_CLabel.BackColor = System.Drawing.Color.Transparent
        Quant_CLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Quant_CLabel.Location = New System.Drawing.Point(13, 87)
        Quant_CLabel.Name = "Quant_CLabel"
        Quant_CLabel.Size = New System.Drawing.Size(49, 13)
        Quant_CLabel.TabIndex = 17
        Quant_CLabel.Text = "Quant C:"
        '
        'Quant_BLabel
        '
        Quant_BLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Quant_BLabel.AutoSize = True
        Quant_BLabel.BackColor = System.Drawing.Color.Transparent
        Quant_BLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Quant_BLabel.Location = New System.Drawing.Point(156, 35)
        Quant_BLabel.Name = "Quant_BLabel"
        Quant_BLabel.Size = New System.Drawing.Size(49, 13)
        Quant_BLabel.TabIndex = 13
        Quant_BLabel.Text = "Quant B:"
        '
        'Med_BLabel
        '
        Med_BLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Med_BLabel.AutoSize = True
        Med_BLabel.BackColor = System.Drawing.Color.Transparent
        Med_BLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Med_BLabel.Location = New System.Drawing.Point(156, 61)
        Med_BLabel.Name = "Med_BLabel"
        Med_BLabel.Size = New System.Drawing.Size(41, 13)
        Med_BLabel.TabIndex = 15
        Med_BLabel.Text = "Med B:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label34.Location = New System.Drawing.Point(11, 22)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(36, 13)
        Label34.TabIndex = 90
        Label34.Text = "Perfil :"
        '
        'Codigo_AutoLabel1
        '
        Codigo_AutoLabel1.AutoSize = True
        Codigo_AutoLabel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Codigo_AutoLabel1.Location = New System.Drawing.Point(230, 217)
        Codigo_AutoLabel1.Name = "Codigo_AutoLabel1"
        Codigo_AutoLabel1.Size = New System.Drawing.Size(68, 13)
        Codigo_AutoLabel1.TabIndex = 5
        Codigo_AutoLabel1.Text = "Codigo Auto:"
        '
        'CodigoLabel2
        '
        CodigoLabel2.AutoSize = True
        CodigoLabel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CodigoLabel2.Location = New System.Drawing.Point(255, 243)
        CodigoLabel2.Name = "CodigoLabel2"
        CodigoLabel2.Size = New System.Drawing.Size(43, 13)
        CodigoLabel2.TabIndex = 7
        CodigoLabel2.Text = "Codigo:"
        '
        'Label2
        '
        Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label2.Location = New System.Drawing.Point(156, 103)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(42, 13)
        Label2.TabIndex = 23
        Label2.Text = "Med D:"
        '
        'Label3
        '
        Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(156, 77)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(50, 13)
        Label3.TabIndex = 21
        Label3.Text = "Quant D:"
        '
        'Label4
        '
        Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(13, 25)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(49, 13)
        Label4.TabIndex = 9
        Label4.Text = "Quant A:"
        '
        'Label5
        '
        Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(13, 103)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(41, 13)
        Label5.TabIndex = 19
        Label5.Text = "Med C:"
        '
        'Label6
        '
        Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label6.Location = New System.Drawing.Point(13, 51)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(41, 13)
        Label6.TabIndex = 11
        Label6.Text = "Med A:"
        '
        'Label7
        '
        Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label7.Location = New System.Drawing.Point(13, 77)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(49, 13)
        Label7.TabIndex = 17
        Label7.Text = "Quant C:"
        '
        'Label8
        '
        Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label8.Location = New System.Drawing.Point(156, 25)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(49, 13)
        Label8.TabIndex = 13
        Label8.Text = "Quant B:"
        '
        'Label9
        '
        Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label9.Location = New System.Drawing.Point(156, 51)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(41, 13)
        Label9.TabIndex = 15
        Label9.Text = "Med B:"
        '
        'Label1
        '
        Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label1.Location = New System.Drawing.Point(8, 20)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(49, 13)
        Label1.TabIndex = 114
        Label1.Text = "Largura :"
        '
        'Label10
        '
        Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label10.Location = New System.Drawing.Point(8, 51)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(40, 13)
        Label10.TabIndex = 115
        Label10.Text = "Altura :"
        '
        'Label11
        '
        Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label11.Location = New System.Drawing.Point(8, 86)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(61, 13)
        Label11.TabIndex = 117
        Label11.Text = "Descrição :"
        '
        'lblMedVidro
        '
        Me.lblMedVidro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMedVidro.AutoSize = True
        Me.lblMedVidro.BackColor = System.Drawing.Color.Transparent
        Me.lblMedVidro.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMedVidro.Location = New System.Drawing.Point(13, 10)
        Me.lblMedVidro.Name = "lblMedVidro"
        Me.lblMedVidro.Size = New System.Drawing.Size(99, 13)
        Me.lblMedVidro.TabIndex = 25
        Me.lblMedVidro.Text = "Vidro : 0000 x 0000"
        '
        'Quant_ATextBox
        '
        Me.Quant_ATextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_ATextBox.Location = New System.Drawing.Point(68, 32)
        Me.Quant_ATextBox.Name = "Quant_ATextBox"
        Me.Quant_ATextBox.ReadOnly = True
        Me.Quant_ATextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_ATextBox.TabIndex = 10
        '
        'Med_DTextBox
        '
        Me.Med_DTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_DTextBox.Location = New System.Drawing.Point(212, 110)
        Me.Med_DTextBox.Name = "Med_DTextBox"
        Me.Med_DTextBox.ReadOnly = True
        Me.Med_DTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_DTextBox.TabIndex = 24
        '
        'Quant_DTextBox
        '
        Me.Quant_DTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_DTextBox.Location = New System.Drawing.Point(212, 84)
        Me.Quant_DTextBox.Name = "Quant_DTextBox"
        Me.Quant_DTextBox.ReadOnly = True
        Me.Quant_DTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_DTextBox.TabIndex = 22
        '
        'Med_CTextBox
        '
        Me.Med_CTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_CTextBox.Location = New System.Drawing.Point(68, 110)
        Me.Med_CTextBox.Name = "Med_CTextBox"
        Me.Med_CTextBox.ReadOnly = True
        Me.Med_CTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_CTextBox.TabIndex = 20
        '
        'Quant_CTextBox
        '
        Me.Quant_CTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_CTextBox.Location = New System.Drawing.Point(68, 84)
        Me.Quant_CTextBox.Name = "Quant_CTextBox"
        Me.Quant_CTextBox.ReadOnly = True
        Me.Quant_CTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_CTextBox.TabIndex = 18
        '
        'Med_ATextBox
        '
        Me.Med_ATextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_ATextBox.Location = New System.Drawing.Point(68, 58)
        Me.Med_ATextBox.Name = "Med_ATextBox"
        Me.Med_ATextBox.ReadOnly = True
        Me.Med_ATextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_ATextBox.TabIndex = 12
        '
        'Med_BTextBox
        '
        Me.Med_BTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_BTextBox.Location = New System.Drawing.Point(211, 58)
        Me.Med_BTextBox.Name = "Med_BTextBox"
        Me.Med_BTextBox.ReadOnly = True
        Me.Med_BTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_BTextBox.TabIndex = 16
        '
        'Quant_BTextBox
        '
        Me.Quant_BTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_BTextBox.Location = New System.Drawing.Point(211, 32)
        Me.Quant_BTextBox.Name = "Quant_BTextBox"
        Me.Quant_BTextBox.ReadOnly = True
        Me.Quant_BTextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_BTextBox.TabIndex = 14
        '
        'Modo
        '
        Me.Modo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Modo.AutoSize = True
        Me.Modo.BackColor = System.Drawing.Color.Transparent
        Me.Modo.Checked = True
        Me.Modo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Modo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Modo.Location = New System.Drawing.Point(19, 11)
        Me.Modo.Name = "Modo"
        Me.Modo.Size = New System.Drawing.Size(70, 17)
        Me.Modo.TabIndex = 105
        Me.Modo.Text = "Modo 3D"
        Me.Modo.UseVisualStyleBackColor = False
        '
        'chkA
        '
        Me.chkA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkA.AutoSize = True
        Me.chkA.BackColor = System.Drawing.Color.Transparent
        Me.chkA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkA.Location = New System.Drawing.Point(19, 36)
        Me.chkA.Name = "chkA"
        Me.chkA.Size = New System.Drawing.Size(33, 17)
        Me.chkA.TabIndex = 101
        Me.chkA.Text = "A"
        Me.chkA.UseVisualStyleBackColor = False
        '
        'chkB
        '
        Me.chkB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkB.AutoSize = True
        Me.chkB.BackColor = System.Drawing.Color.Transparent
        Me.chkB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkB.Location = New System.Drawing.Point(19, 59)
        Me.chkB.Name = "chkB"
        Me.chkB.Size = New System.Drawing.Size(33, 17)
        Me.chkB.TabIndex = 102
        Me.chkB.Text = "B"
        Me.chkB.UseVisualStyleBackColor = False
        '
        'chkD
        '
        Me.chkD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkD.AutoSize = True
        Me.chkD.BackColor = System.Drawing.Color.Transparent
        Me.chkD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkD.Location = New System.Drawing.Point(19, 105)
        Me.chkD.Name = "chkD"
        Me.chkD.Size = New System.Drawing.Size(34, 17)
        Me.chkD.TabIndex = 104
        Me.chkD.Text = "D"
        Me.chkD.UseVisualStyleBackColor = False
        '
        'chkC
        '
        Me.chkC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkC.AutoSize = True
        Me.chkC.BackColor = System.Drawing.Color.Transparent
        Me.chkC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkC.Location = New System.Drawing.Point(19, 82)
        Me.chkC.Name = "chkC"
        Me.chkC.Size = New System.Drawing.Size(33, 17)
        Me.chkC.TabIndex = 103
        Me.chkC.Text = "C"
        Me.chkC.UseVisualStyleBackColor = False
        '
        'chkRecto
        '
        Me.chkRecto.AutoSize = True
        Me.chkRecto.BackColor = System.Drawing.Color.Transparent
        Me.chkRecto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRecto.Location = New System.Drawing.Point(15, 37)
        Me.chkRecto.Name = "chkRecto"
        Me.chkRecto.Size = New System.Drawing.Size(54, 17)
        Me.chkRecto.TabIndex = 1
        Me.chkRecto.Text = "Recto"
        Me.chkRecto.UseVisualStyleBackColor = False
        '
        'chkInclinado
        '
        Me.chkInclinado.AutoSize = True
        Me.chkInclinado.BackColor = System.Drawing.Color.Transparent
        Me.chkInclinado.Checked = True
        Me.chkInclinado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInclinado.Location = New System.Drawing.Point(15, 14)
        Me.chkInclinado.Name = "chkInclinado"
        Me.chkInclinado.Size = New System.Drawing.Size(68, 17)
        Me.chkInclinado.TabIndex = 0
        Me.chkInclinado.TabStop = True
        Me.chkInclinado.Text = "Inclinado"
        Me.chkInclinado.UseVisualStyleBackColor = False
        '
        'Cod_PerfilComboBox
        '
        Me.Cod_PerfilComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cod_PerfilComboBox.FormattingEnabled = True
        Me.Cod_PerfilComboBox.Location = New System.Drawing.Point(62, 18)
        Me.Cod_PerfilComboBox.Name = "Cod_PerfilComboBox"
        Me.Cod_PerfilComboBox.Size = New System.Drawing.Size(165, 21)
        Me.Cod_PerfilComboBox.TabIndex = 93
        '
        'NPerfilLarg
        '
        Me.NPerfilLarg.Location = New System.Drawing.Point(302, 56)
        Me.NPerfilLarg.Name = "NPerfilLarg"
        Me.NPerfilLarg.Size = New System.Drawing.Size(39, 20)
        Me.NPerfilLarg.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelar.Location = New System.Drawing.Point(795, 499)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(71, 23)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Painel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Painel.Location = New System.Drawing.Point(101, 86)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(440, 280)
        Me.Painel.TabIndex = 0
        Me.Painel.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(795, 462)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(71, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'NPerfilAlt
        '
        Me.NPerfilAlt.Location = New System.Drawing.Point(38, 216)
        Me.NPerfilAlt.Name = "NPerfilAlt"
        Me.NPerfilAlt.Size = New System.Drawing.Size(39, 20)
        Me.NPerfilAlt.TabIndex = 2
        '
        'Codigo_AutoTextBox5
        '
        Me.Codigo_AutoTextBox5.Location = New System.Drawing.Point(304, 214)
        Me.Codigo_AutoTextBox5.Name = "Codigo_AutoTextBox5"
        Me.Codigo_AutoTextBox5.ReadOnly = True
        Me.Codigo_AutoTextBox5.Size = New System.Drawing.Size(59, 20)
        Me.Codigo_AutoTextBox5.TabIndex = 6
        '
        'CodigoTextBox4
        '
        Me.CodigoTextBox4.Location = New System.Drawing.Point(304, 240)
        Me.CodigoTextBox4.Name = "CodigoTextBox4"
        Me.CodigoTextBox4.ReadOnly = True
        Me.CodigoTextBox4.Size = New System.Drawing.Size(59, 20)
        Me.CodigoTextBox4.TabIndex = 8
        '
        'lblQuant
        '
        Me.lblQuant.AutoSize = True
        Me.lblQuant.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQuant.Location = New System.Drawing.Point(301, 190)
        Me.lblQuant.Name = "lblQuant"
        Me.lblQuant.Size = New System.Drawing.Size(45, 13)
        Me.lblQuant.TabIndex = 107
        Me.lblQuant.Text = "Label33"
        '
        'lblCodWork
        '
        Me.lblCodWork.AutoSize = True
        Me.lblCodWork.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCodWork.Location = New System.Drawing.Point(301, 177)
        Me.lblCodWork.Name = "lblCodWork"
        Me.lblCodWork.Size = New System.Drawing.Size(45, 13)
        Me.lblCodWork.TabIndex = 106
        Me.lblCodWork.Text = "Label32"
        '
        'Quant_A2TextBox
        '
        Me.Quant_A2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_A2TextBox.Location = New System.Drawing.Point(68, 22)
        Me.Quant_A2TextBox.Name = "Quant_A2TextBox"
        Me.Quant_A2TextBox.ReadOnly = True
        Me.Quant_A2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_A2TextBox.TabIndex = 10
        '
        'Med_D2TextBox
        '
        Me.Med_D2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_D2TextBox.Location = New System.Drawing.Point(212, 100)
        Me.Med_D2TextBox.Name = "Med_D2TextBox"
        Me.Med_D2TextBox.ReadOnly = True
        Me.Med_D2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_D2TextBox.TabIndex = 24
        '
        'Quant_D2TextBox
        '
        Me.Quant_D2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_D2TextBox.Location = New System.Drawing.Point(212, 74)
        Me.Quant_D2TextBox.Name = "Quant_D2TextBox"
        Me.Quant_D2TextBox.ReadOnly = True
        Me.Quant_D2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_D2TextBox.TabIndex = 22
        '
        'Med_C2TextBox
        '
        Me.Med_C2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_C2TextBox.Location = New System.Drawing.Point(68, 100)
        Me.Med_C2TextBox.Name = "Med_C2TextBox"
        Me.Med_C2TextBox.ReadOnly = True
        Me.Med_C2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_C2TextBox.TabIndex = 20
        '
        'Quant_C2TextBox
        '
        Me.Quant_C2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_C2TextBox.Location = New System.Drawing.Point(68, 74)
        Me.Quant_C2TextBox.Name = "Quant_C2TextBox"
        Me.Quant_C2TextBox.ReadOnly = True
        Me.Quant_C2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_C2TextBox.TabIndex = 18
        '
        'Med_A2TextBox
        '
        Me.Med_A2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_A2TextBox.Location = New System.Drawing.Point(68, 48)
        Me.Med_A2TextBox.Name = "Med_A2TextBox"
        Me.Med_A2TextBox.ReadOnly = True
        Me.Med_A2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_A2TextBox.TabIndex = 12
        '
        'Med_B2TextBox
        '
        Me.Med_B2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Med_B2TextBox.Location = New System.Drawing.Point(211, 48)
        Me.Med_B2TextBox.Name = "Med_B2TextBox"
        Me.Med_B2TextBox.ReadOnly = True
        Me.Med_B2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Med_B2TextBox.TabIndex = 16
        '
        'Quant_B2TextBox
        '
        Me.Quant_B2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quant_B2TextBox.Location = New System.Drawing.Point(211, 22)
        Me.Quant_B2TextBox.Name = "Quant_B2TextBox"
        Me.Quant_B2TextBox.ReadOnly = True
        Me.Quant_B2TextBox.Size = New System.Drawing.Size(73, 20)
        Me.Quant_B2TextBox.TabIndex = 14
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnImprimir.Location = New System.Drawing.Point(795, 462)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(71, 23)
        Me.btnImprimir.TabIndex = 112
        Me.btnImprimir.Text = "&Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        Me.btnImprimir.Visible = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Label11)
        Me.GroupPanel1.Controls.Add(Me.txtDescricao)
        Me.GroupPanel1.Controls.Add(Label10)
        Me.GroupPanel1.Controls.Add(Label1)
        Me.GroupPanel1.Controls.Add(Me.Button1)
        Me.GroupPanel1.Controls.Add(Me.txtAltura)
        Me.GroupPanel1.Controls.Add(Me.txtLargura)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(576, 46)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(290, 144)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 113
        Me.GroupPanel1.Text = "Medidas do vidro"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(74, 83)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(197, 20)
        Me.txtDescricao.TabIndex = 116
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(200, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 23)
        Me.Button1.TabIndex = 113
        Me.Button1.Text = "Iniciar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtAltura
        '
        Me.txtAltura.Location = New System.Drawing.Point(74, 48)
        Me.txtAltura.Name = "txtAltura"
        Me.txtAltura.Size = New System.Drawing.Size(100, 20)
        Me.txtAltura.TabIndex = 1
        '
        'txtLargura
        '
        Me.txtLargura.Location = New System.Drawing.Point(74, 17)
        Me.txtLargura.Name = "txtLargura"
        Me.txtLargura.Size = New System.Drawing.Size(100, 20)
        Me.txtLargura.TabIndex = 0
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.Modo)
        Me.GroupPanel2.Controls.Add(Me.chkA)
        Me.GroupPanel2.Controls.Add(Me.chkC)
        Me.GroupPanel2.Controls.Add(Me.chkB)
        Me.GroupPanel2.Controls.Add(Me.chkD)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(576, 211)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(127, 155)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 114
        Me.GroupPanel2.Text = "Desenho"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.Quant_A2TextBox)
        Me.GroupPanel3.Controls.Add(Me.Med_D2TextBox)
        Me.GroupPanel3.Controls.Add(Label9)
        Me.GroupPanel3.Controls.Add(Label2)
        Me.GroupPanel3.Controls.Add(Me.Quant_B2TextBox)
        Me.GroupPanel3.Controls.Add(Me.Quant_D2TextBox)
        Me.GroupPanel3.Controls.Add(Me.Med_B2TextBox)
        Me.GroupPanel3.Controls.Add(Label3)
        Me.GroupPanel3.Controls.Add(Label8)
        Me.GroupPanel3.Controls.Add(Label4)
        Me.GroupPanel3.Controls.Add(Label7)
        Me.GroupPanel3.Controls.Add(Me.Med_C2TextBox)
        Me.GroupPanel3.Controls.Add(Me.Med_A2TextBox)
        Me.GroupPanel3.Controls.Add(Label5)
        Me.GroupPanel3.Controls.Add(Me.Quant_C2TextBox)
        Me.GroupPanel3.Controls.Add(Label6)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(326, 382)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(303, 152)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 115
        Me.GroupPanel3.Text = "Quantidades e medidas a cortar"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.lblMedVidro)
        Me.GroupPanel4.Controls.Add(Me.Quant_ATextBox)
        Me.GroupPanel4.Controls.Add(Med_BLabel)
        Me.GroupPanel4.Controls.Add(Me.Med_DTextBox)
        Me.GroupPanel4.Controls.Add(Me.Quant_BTextBox)
        Me.GroupPanel4.Controls.Add(Med_DLabel)
        Me.GroupPanel4.Controls.Add(Me.Med_BTextBox)
        Me.GroupPanel4.Controls.Add(Me.Quant_DTextBox)
        Me.GroupPanel4.Controls.Add(Quant_BLabel)
        Me.GroupPanel4.Controls.Add(Quant_DLabel)
        Me.GroupPanel4.Controls.Add(Quant_CLabel)
        Me.GroupPanel4.Controls.Add(Quant_ALabel)
        Me.GroupPanel4.Controls.Add(Me.Med_ATextBox)
        Me.GroupPanel4.Controls.Add(Me.Med_CTextBox)
        Me.GroupPanel4.Controls.Add(Me.Quant_CTextBox)
        Me.GroupPanel4.Controls.Add(Med_CLabel)
        Me.GroupPanel4.Controls.Add(Med_ALabel)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Location = New System.Drawing.Point(12, 382)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(303, 152)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 116
        Me.GroupPanel4.Text = "Quantidades e medidas a facturar"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.chkRecto)
        Me.GroupPanel5.Controls.Add(Me.chkInclinado)
        Me.GroupPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupPanel5.Location = New System.Drawing.Point(635, 382)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(127, 84)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 117
        Me.GroupPanel5.Text = "Corte do perfil"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.txtTotalPerfil)
        Me.GroupPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupPanel6.Location = New System.Drawing.Point(635, 475)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(127, 59)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 118
        Me.GroupPanel6.Text = "Total de Perfil"
        '
        'txtTotalPerfil
        '
        Me.txtTotalPerfil.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTotalPerfil.Location = New System.Drawing.Point(12, 10)
        Me.txtTotalPerfil.Name = "txtTotalPerfil"
        Me.txtTotalPerfil.ReadOnly = True
        Me.txtTotalPerfil.Size = New System.Drawing.Size(98, 20)
        Me.txtTotalPerfil.TabIndex = 26
        Me.txtTotalPerfil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrntDoc1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrntDoc1
        Me.PrintDialog1.UseEXDialog = True
        '
        'txtPerfil
        '
        Me.txtPerfil.Location = New System.Drawing.Point(233, 19)
        Me.txtPerfil.Name = "txtPerfil"
        Me.txtPerfil.ReadOnly = True
        Me.txtPerfil.Size = New System.Drawing.Size(347, 20)
        Me.txtPerfil.TabIndex = 119
        '
        'Draw_Perfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 547)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtPerfil)
        Me.Controls.Add(Me.GroupPanel6)
        Me.Controls.Add(Me.GroupPanel5)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Cod_PerfilComboBox)
        Me.Controls.Add(Label34)
        Me.Controls.Add(Me.NPerfilLarg)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.lblCodWork)
        Me.Controls.Add(Me.NPerfilAlt)
        Me.Controls.Add(Me.lblQuant)
        Me.Controls.Add(Codigo_AutoLabel1)
        Me.Controls.Add(Me.CodigoTextBox4)
        Me.Controls.Add(Me.Codigo_AutoTextBox5)
        Me.Controls.Add(CodigoLabel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Draw_Perfil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desenhar Perfil Decorativo"
        CType(Me.NPerfilLarg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NPerfilAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel5.PerformLayout()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
