' Hands the current document off to other work from button and menu events on the document form.
' The planning button reads two configuration flags on one connection and dispatches to either the
' square-metre or the unit import routine. The three export menu items share one sequence: write a
' log line, stop when the licence check returns a non-negative value, set the destination and
' origin document types on Principal, then open Tree_Export_Doc with the mode "EXPORTA" and the
' document code. Three small lookups each read one column from TIPOS_DOCUMENTOS or
' TABELA_MOLDES_CB through Funcoes_Partilhadas.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports BrirobexComponents.MessageBox
Imports BrirobexComponents.MessageBox.MessageBoxHandler

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both flags are read before any branching, so the choice of import routine depends on the
    ''' pair of values read together.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'importa linhas vindas de um Planning para o documento actual
        'verifica se a funcionalidade está activada
        'verifica se deve apresentar o botao : apresenta em funçao da existencia da tabela Planning e do Parametro USAR_PLANNING

        Dim SQLcon As SqlConnection = Nothing
        Dim SQLCMDExiste As SqlCommand
        Dim SQLCMD_Conf_Tipo As SqlCommand
        Dim nTemPlan As Boolean
        ' Despite its name, this holds the full connection string taken from the application
        ' settings.
        Dim NomeBaseDados As String = My.Settings.BrirobexConnectionString
        Dim bTipoPlanning As Boolean

        Try


            'abrir ligaçao a base de dados
            SQLcon = New SqlConnection(NomeBaseDados)
            SQLCMDExiste = New SqlCommand
            SQLCMD_Conf_Tipo = New SqlCommand

            'verificar se existe planning activo
            SQLCMDExiste.CommandType = CommandType.Text
            SQLCMDExiste.CommandText = "SELECT USAR_PLANNING FROM CONFIGURACOES"
            SQLCMDExiste.Connection = SQLcon

            SQLCMD_Conf_Tipo.CommandType = CommandType.Text
            SQLCMD_Conf_Tipo.CommandText = "SELECT USAR_M2 FROM CAPACIDADES_PROD"
            SQLCMD_Conf_Tipo.Connection = SQLcon

            'abrir ligaçao a base de dados
            SQLcon.Open()
            ' ExecuteScalar returns the first column of the first row. If the table has no rows it
            ' returns Nothing, which CBool turns into False, so the disabled message is shown. A
            ' NULL value makes CBool raise an exception, which the Catch reports.
            nTemPlan = CBool(SQLCMDExiste.ExecuteScalar)
            bTipoPlanning = CBool(SQLCMD_Conf_Tipo.ExecuteScalar)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar configurações de planeamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        Finally
            SQLcon.Close()

        End Try

        SQLcon.Close()

        ' Example: USAR_PLANNING=1 with USAR_M2=1 runs PlannData_m2. USAR_PLANNING=1 with
        ' USAR_M2=0 runs PlannData_Unid. USAR_PLANNING=0 shows the information message whatever
        ' USAR_M2 holds.
        If nTemPlan = True Then

            If bTipoPlanning = True Then
                '¡fazer unidades de m2
                Call PlannData_m2()
                Exit Sub
            End If

            Call PlannData_Unid()
            Exit Sub
        Else
            BrirobexComponents.MessageBox.Show("Opção de planning desactivada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Returns the CONTADOR column for the matching CODIGO. Single quotes are doubled before
    ''' concatenation, so a quote inside TipoDoc stays part of the SQL literal.
    ''' </summary>
    Private Function Get_Codigo_Documento(ByVal TipoDoc As String)
        'vai a tabela TIPOS DOCUMENTOS buscar nome da tabela associada ao tipo documento (coluna contador)

        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT CONTADOR FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & Replace(TipoDoc, "'", "''") & "'", "", "Erro ao verificar codigo do documento!", "")
    End Function

    ''' <summary>
    ''' Looks up the mould description by CODIGO_AUTO, escaping quotes the same way. The last
    ''' argument differs from the other lookups.
    ''' </summary>
    Private Function GetDescricaoMolde(ByVal CodMolde As String)
        'retorna a descriçao do molde

        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT DESCRICAO FROM TABELA_MOLDES_CB WHERE CODIGO_AUTO = '" & Replace(CodMolde, "'", "''") & "'", "", "Erro ao verificar descrição do molde!", "Sem molde")
    End Function

    ''' <summary>
    ''' Same lookup as Get_Codigo_Documento, but it reads the ABREVIATURA column.
    ''' </summary>
    Private Function Get_Abrv_Documento(ByVal TipoDoc As String)
        'vai a tabela TIPOS DOCUMENTOS buscar a abreviatura do tipo documento (coluna abreviatura)

        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT ABREVIATURA FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & Replace(TipoDoc, "'", "''") & "'", "", "Erro ao verificar abreviatura do documento!", "")
    End Function

    '---------------------------------------------------------------------------------
    Private Sub FacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaToolStripMenuItem.Click
        'simular entrada no documento
        '   marcar o campo "Tipo de Doc Cativo" com o valor importado (ID do tipo de documento do destino)

        'cativos pendentes

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Factura")

        ' The licence result is turned into a string and then into a number by Val. Only a
        ' negative result lets the export continue. Val of a non-numeric string gives 0, which
        ' also blocks.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Codes in the invoice group give destination 1, and codes 14 to 18 and 20 to 25 give
        ' destination 14. Any other code falls into the empty Case Else, which leaves TpDocDestino
        ' at whatever value was last assigned.
        Select Case lblTipoDoc.Text
            Case "1",
                 "2",
                 "3",
                 "4",
                 "5",
                 "6",
                 "7",
                 "8",
                 "9",
                 "10",
                 "11",
                 "12",
                 "13",
                 "19",
                 "33",
                 "34",
                 "45"
                'facturas

                Principal.TpDocDestino = 1

            Case "14",
                 "15",
                 "16",
                 "17",
                 "18",
                 "20",
                 "21",
                 "22",
                 "23",
                 "24",
                 "25"

                Principal.TpDocDestino = 14

            Case Else

        End Select

        ' The label text must hold an integer here, since CInt raises an exception otherwise and
        ' this handler has no Try.
        Principal.TpDocOrigem = CInt(lblTipoDoc.Text)

        ' Only the mode and the document code from CodigoTextBox2 go to the child form. The origin
        ' and destination types sit on Principal and are set just before it opens.
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)


    End Sub

    ''' <summary>
    ''' Follows the same sequence as the invoice export, but the target is automatic production
    ''' orders.
    ''' </summary>
    Private Sub OrdemDeProduçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdemDeProduçãoToolStripMenuItem.Click
        'chamar simula entrada pode trazer problemas por existir outro painel a responder e nao ser o principal a chamar a funçao
        'conciderando os detalhes dos item a exportar poder ser necessário tratar de modo diferente
        'ficha 283

        'replica

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Ordens de Produção Automática")

        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both groups give destination 3, so the Select only changes the result for codes outside
        ' it. Example: origin "7" and origin "20" both give 3, while "30" keeps the previous
        ' destination.
        Select Case lblTipoDoc.Text
            Case "1",
                 "2",
                 "3",
                 "4",
                 "5",
                 "6",
                 "7",
                 "8",
                 "9",
                 "10",
                 "11",
                 "12",
                 "13",
                 "19",
                 "33",
                 "34",
                 "45"
                'facturas

                Principal.TpDocDestino = 3

            Case "14",
                 "15",
                 "16",
                 "17",
                 "18",
                 "20",
                 "21",
                 "22",
                 "23",
                 "24",
                 "25"

                Principal.TpDocDestino = 3

            Case Else

        End Select

        Principal.TpDocOrigem = CInt(lblTipoDoc.Text)

        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)

    End Sub

    ''' <summary>
    ''' Follows the same sequence as the other exports, but the target is non-conforming production
    ''' orders.
    ''' </summary>
    Private Sub OrdemDeProduçãoNãoConformeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdemDeProduçãoNãoConformeToolStripMenuItem.Click

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Ordens de Produção Não Conforme")

        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both groups give destination 5. A code in neither group leaves the earlier destination
        ' unchanged.
        Select Case lblTipoDoc.Text
            Case "1",
                 "2",
                 "3",
                 "4",
                 "5",
                 "6",
                 "7",
                 "8",
                 "9",
                 "10",
                 "11",
                 "12",
                 "13",
                 "19",
                 "33",
                 "34",
                 "45"
                'facturas

                Principal.TpDocDestino = 5

            Case "14",
                 "15",
                 "16",
                 "17",
                 "18",
                 "20",
                 "21",
                 "22",
                 "23",
                 "24",
                 "25"

                Principal.TpDocDestino = 5

            Case Else

        End Select

        ' Assigned after the Select, so the origin is always the current document type, even when
        ' the destination was not changed.
        Principal.TpDocOrigem = CInt(lblTipoDoc.Text)

        ' Opens the same export tree as the other menu items. Only the destination value set above
        ' tells the three exports apart.
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)
    End Sub

End Class
