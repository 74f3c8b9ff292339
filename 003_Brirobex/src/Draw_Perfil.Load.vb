' Sets up a profile-drawing form from shared values and recalculates its total profile length
' whenever the inputs change. On load, the form chooses which controls to show from the simulation
' flag and sizes the panel from the glass dimensions. It fills the profile-code combo from the
' database, copies the stored counts and cut type into the controls, and locks editing once a
' document is issued. Each change to a count or cut option redraws through Desenha_Perfil and then
' sums the A–D rows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports System.Drawing.Printing


Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Draw_Perfil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Simulacao = True) Then
            btnOK.Enabled = False
            btnOK.Visible = False
            btnImprimir.Enabled = True
            btnImprimir.Visible = True
            GroupPanel1.Visible = True
            NPerfilAlt.Visible = False
            NPerfilLarg.Visible = False
        Else
            GroupPanel1.Visible = False
        End If
        lblMedVidro.Text = "Vidro : " & LargVD & " x " & AltVD

        ' The counter's Left is always the panel's Left minus 45. For example, a square pane gives
        ' 181 − 45 = 136.
        If (LargVD = AltVD) Then
            Painel.Width = 280
            Painel.Left = 181
            NPerfilAlt.Left = 136
        ElseIf (LargVD > AltVD) Then
            Painel.Width = 440
            Painel.Left = 101
            NPerfilAlt.Left = 56

        Else
            Painel.Width = 200
            Painel.Left = 200
            NPerfilAlt.Left = 155

        End If

        Dim ConexaoBDCODPerfil As String = My.Settings.BrirobexConnectionString
        Dim BDConexaoCODPerfil As New SqlConnection(ConexaoBDCODPerfil)
        ' Only products with TIPO_PROD_5 equal to '1' are listed, and DISTINCT removes repeated
        ' codes.
        Dim ComandoCODPerfil As New SqlDataAdapter("SELECT DISTINCT CODIGO FROM PRODUTOS WHERE TIPO_PROD_5 = '1'", BDConexaoCODPerfil)
        Dim infoCODPerfil As New DataSet()
        ComandoCODPerfil.Fill(infoCODPerfil, "PRODUTOS")   'Carrega a Tabela
        Cod_PerfilComboBox.DataSource = infoCODPerfil.Tables("PRODUTOS")
        Me.Cod_PerfilComboBox.DisplayMember = "Codigo"
        Me.Cod_PerfilComboBox.ValueMember = "Codigo"      'Carrega para a Combo !

        ' Assigning these values and the check boxes below can raise the change handlers, so the
        ' drawing and total may already be computed during load.
        NPerfilAlt.Value = NPerfiAltt
        NPerfilLarg.Value = NPerfiLargg
        Cod_PerfilComboBox.Text = CodPerfil
        If CorteInclinado = 1 Then
            chkInclinado.Checked = True
            chkRecto.Checked = False
        Else
            chkInclinado.Checked = False
            chkRecto.Checked = True
        End If

        If DocEmitido = True Then
            NPerfilAlt.Enabled = False
            NPerfilLarg.Enabled = False
            btnOK.Enabled = False
            Cod_PerfilComboBox.Enabled = False

        Else
            NPerfilAlt.Enabled = True
            NPerfilLarg.Enabled = True
            btnOK.Enabled = True
            Cod_PerfilComboBox.Enabled = True

        End If


    End Sub

    Private Sub Desenha_Perfil()
        ' The cut type chooses which Desconto_Topos getter runs, and the Modo check box chooses
        ' between the 3D and 2D line routines.
        If chkInclinado.Checked = True Then

            Desconto_Topos = Get_Valor_Desconto_Topos_INC()

            If Modo.CheckState = CheckState.Checked Then
                Calcula_Perfil_Linhas3D()
            Else
                Calcula_Perfil_Linhas2D()
            End If
        Else
            Desconto_Topos = Get_Valor_Desconto_Topos_RT()
            If Modo.CheckState = CheckState.Checked Then
                Calcula_Perfil_Linhas3D_Recto()
            Else
                Calcula_Perfil_Linhas2D_Recto()
            End If
        End If


    End Sub


    Private Sub NPerfilAlt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NPerfilAlt.ValueChanged, NPerfilLarg.ValueChanged, chkInclinado.CheckedChanged, chkRecto.CheckedChanged
        ' The redraw runs first, so the sum reads whatever the quantity and measure boxes hold
        ' afterwards.
        Desenha_Perfil()
        Dim Total As Double

        ' The " mm" suffix is stripped and the text is implicitly converted to numbers. For
        ' example, 2×1500 + 2×800 = 4600 mm, which gives 4.6 after dividing by 1000 and rounding
        ' to 3 decimals.
        Total = Math.Round(((Quant_ATextBox.Text * Med_ATextBox.Text.Replace(" mm", "")) + (Quant_BTextBox.Text * Med_BTextBox.Text.Replace(" mm", "")) + (Quant_CTextBox.Text * Med_CTextBox.Text.Replace(" mm", "")) + (Quant_DTextBox.Text * Med_DTextBox.Text.Replace(" mm", ""))) / 1000, 3, MidpointRounding.AwayFromZero)

        txtTotalPerfil.Text = Total & " ml"

    End Sub

End Class
