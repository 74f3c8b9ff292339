' Prepares the settings form: on load it fills the typed dataset tables through their table
' adapters, loads the password code list straight from the database into a grid, sets up the
' report list columns and shows the logo images. It then matches several controls to stored
' values. Some checkboxes are copied from My.Settings, and the read-only or enabled state of
' dependent controls follows checkboxes read after the tables are filled. On close it writes a log
' line and refreshes the main form.
Imports DevComponents.DotNetBar.Controls

Partial Public Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The log line is built from the main form's user label, the short date, the long time and
    ''' this form's caption, with "FECHAR" marking the close event.
    ''' </summary>
    Private Sub Configuracoes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")

        ' Actualiza ecrã principal
        ' ************************
        Principal.Refresh()
    End Sub

    Private Sub Fill_Grid_Passwords()
        Dim Connectionstring As String = My.Settings.BrirobexConnectionString
        Dim Connection As New SqlClient.SqlConnection(Connectionstring)

        ' Only the Codigo column is selected, so it is column 0 of the resulting table.
        Dim SQL As String = "SELECT Codigo FROM PRGPWDS"
        Dim da As New SqlClient.SqlDataAdapter(SQL, Connection)
        Dim ds As New DataSet()

        ' The adapter opens the closed connection for the fill and closes it again afterwards.
        da.Fill(ds, "PRGPWDS")
        dgvOptPwds.DataSource = ds.Tables("PRGPWDS")
        ' Column 0 is Codigo, and it is stretched to the grid's full width.
        dgvOptPwds.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Configuracoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BoundControls.Track(Me)
        ' BoundControls.Track runs before any table is filled.
        GRUPOS_CLIENTESTableAdapter.Fill(BrirobexDataSet.GRUPOS_CLIENTES)

        TIPO_MOEDATableAdapter.Fill(BrirobexDataSet.TIPO_MOEDA)

        ModulosTableAdapter.Fill(BrirobexDataSet.Modulos)
        Principal.Refresh()

        TIPOS_DOCUMENTOSTableAdapter.Fill(BrirobexDataSet.TIPOS_DOCUMENTOS)

        CONFIGURACOESTableAdapter.Fill(BrirobexDataSet.CONFIGURACOES)
        CAPACIDADES_PRODTableAdapter.Fill(BrirobexDataSet.CAPACIDADES_PROD)
        DELETEPASSTableAdapter.Fill(BrirobexDataSet.DELETEPASS)
        ABRVDOCSTableAdapter.Fill(BrirobexDataSet.ABRVDOCS)
        PRODUTOSTableAdapter.FillByVidro(BrirobexDataSet.PRODUTOS)

        ' Inicia listview
        ' ***************
        ListView1.Items.Clear()
        ' The widths are in pixels: 270 for the report name and 150 for the modified column.
        ListView1.Columns.Add("Relatório", 270, HorizontalAlignment.Left)
        ListView1.Columns.Add("Modificado", 150, HorizontalAlignment.Left)

        ' Preenche grid de passwords
        ' **************************
        Fill_Grid_Passwords()

        ' Mostra Imagem de logotipo dos Documentos
        ' ****************************************
        MostraImagemDocs()

        ' Mostra Imagem do Logotipo
        ' *************************
        MostraImagemLogotipo()

        ' Trata de Factura Multiplos
        ' **************************
        If Factura_MultiplosCheckBox.Checked = True Then
            ' The six text boxes are editable only while Factura_MultiplosCheckBox is checked when
            ' the form loads.
            TextBox43.ReadOnly = False
            TextBox44.ReadOnly = False
            TextBox45.ReadOnly = False
            TextBox46.ReadOnly = False
            TextBox47.ReadOnly = False
            TextBox51.ReadOnly = False
        Else
            TextBox43.ReadOnly = True
            TextBox44.ReadOnly = True
            TextBox45.ReadOnly = True
            TextBox46.ReadOnly = True
            TextBox47.ReadOnly = True
            TextBox51.ReadOnly = True
        End If

        ' Trata Guarda Ult. Linha
        ' ***********************
        If My.Settings.GuardaLinha = True Then
            ' This copies the saved setting into the checkbox, so a True setting shows checked and
            ' False shows unchecked.
            chkGuardaLinha.Checked = True
        Else
            chkGuardaLinha.Checked = False
        End If

        ' Trata Utiliza em Memória os Preços das Obras
        ' ********************************************
        If My.Settings.MemPrecoWorks = True Then
            chkMemWork.Checked = True
        Else
            chkMemWork.Checked = False
        End If

        ' Trata Utiliza em Memória Descrição de Produtos Pré-Visualizados
        ' ***************************************************************
        If My.Settings.VDescricaoProd = True Then
            chkVDescrProd.Checked = True
        Else
            chkVDescrProd.Checked = False
        End If

        ' Activa Grupo de Preferências de Seccionamento de Imagens
        ' ********************************************************
        If PrintDocSeccaoCheckBox.Checked Then
            ' The image sectioning preferences in GroupBox9 can be used only when
            ' PrintDocSeccaoCheckBox is checked.
            GroupBox9.Enabled = True
        Else
            GroupBox9.Enabled = False
        End If

        ' Trata Utiliza em Memória O Último Preço de Compra
        ' *************************************************
        If My.Settings.MemLastPrice = True Then
            ' The same settings-to-checkbox copy is used here for MemLastPrice.
            chkMemPrice.Checked = True
        Else
            chkMemPrice.Checked = False
        End If

    End Sub


End Class
