' Handles the main form's ribbon and menu clicks: it collapses or expands the ribbon, switches and
' saves the visual style, opens child forms, previews the article listing report and exits the
' program. Most handlers first call Escreve_Log with one line built from lblUser, the current
' short date and long time, the form caption and the clicked item's caption; the exit handler logs
' only after the user confirms. RExpand carries the ribbon's expanded state from one click to the
' next, and sair is raised before the application is asked to exit. Style changes are saved to
' My.Settings as soon as they are chosen.
Imports DevComponents.DotNetBar

Partial Public Class Principal
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' RExpand holds what the ribbon currently is, so each click does the opposite and flips the
    ''' flag. The tooltip and image then describe the next click: after a collapse the tooltip
    ''' offers "Expandir". If RExpand and RibbonControl1.Expanded get out of step, one click does
    ''' nothing visible.
    ''' </summary>
    Private Sub ButtonItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem22.Click

        'Expandir Ribbon...
        If RExpand = True Then
            ' Collapsing case: RExpand was True, so the ribbon was open. Example: open ribbon,
            ' click, Expanded becomes False, RExpand becomes False, and the next click takes the
            ' Else branch.
            RibbonControl1.Expanded = False
            ButtonItem22.Tooltip = "Expandir barra de atalhos"
            ButtonItem22.Image = My.Resources.explandable2
            RExpand = False

            ' The logged text names the action just done ("Encolher"), not the one the new tooltip
            ' offers.
            Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Encolher Ribbon")
        Else
            ' Expanding case, the mirror of the branch above. It leaves RExpand True so the next
            ' click collapses again.
            RibbonControl1.Expanded = True
            ButtonItem22.Tooltip = "Encolher barra de atalhos"
            ButtonItem22.Image = My.Resources.explandable3
            RExpand = True

            Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Expandir Ribbon")
        End If

    End Sub

    ''' <summary>
    ''' Each style handler does three steps: apply an eStyle to StyleManager1, store a digit code in
    ''' My.Settings.Estilo, and save at once. The persisted value is the text digit, not the enum.
    ''' Codes used in this file: 0 Office2007Blue, 1 Office2007Silver, 2 Office2007Black, 3
    ''' Office2007VistaGlass, 4 Office2010Silver, 5 Office2010Blue, 6 Office2010Black, 7
    ''' Windows7Blue. Any code that reads Estilo back must use the same mapping.
    ''' </summary>
    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        ' The log records "Estilo " plus the button's caption, so renaming a button changes the
        ' log text but not the stored code.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem15.Text)
        StyleManager1.ManagerStyle = eStyle.Office2010Blue
        My.Settings.Estilo = "5"
        ' Saving here writes the choice to user settings immediately, so it does not depend on the
        ' program later closing normally.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2010Silver is stored as "4". Codes are not in button order, so check the list above
    ''' before adding a style.
    ''' </summary>
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem16.Text)
        StyleManager1.ManagerStyle = eStyle.Office2010Silver
        My.Settings.Estilo = "4"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2010Black is stored as "6".
    ''' </summary>
    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem17.Text)
        StyleManager1.ManagerStyle = eStyle.Office2010Black
        My.Settings.Estilo = "6"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Windows7Blue is stored as "7", the highest code used here.
    ''' </summary>
    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem18.Text)
        StyleManager1.ManagerStyle = eStyle.Windows7Blue
        My.Settings.Estilo = "7"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2007Blue is stored as "0".
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem1.Text)
        StyleManager1.ManagerStyle = eStyle.Office2007Blue
        My.Settings.Estilo = "0"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2007Black is stored as "2".
    ''' </summary>
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem2.Text)
        StyleManager1.ManagerStyle = eStyle.Office2007Black
        My.Settings.Estilo = "2"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2007Silver is stored as "1".
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem3.Text)
        StyleManager1.ManagerStyle = eStyle.Office2007Silver
        My.Settings.Estilo = "1"
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Office2007VistaGlass is stored as "3".
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Estilo " & ButtonItem4.Text)
        StyleManager1.ManagerStyle = eStyle.Office2007VistaGlass
        My.Settings.Estilo = "3"
        My.Settings.Save()
    End Sub

#Region "Menu Inovafix"

    ''' <summary>
    ''' Menu entries open their screens through the generic AddChildForm helper. Only the form type
    ''' changes: every call here passes the clicked item as sender, True and Nothing, so a change to
    ''' that helper affects every entry.
    ''' </summary>
    Private Sub ButtonItem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem64.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem64.Text)
        ' The form type is given as a type argument, so the helper creates the Resumo_Vendas
        ' instance; this handler holds no reference to it.
        Me.AddChildForm(Of Resumo_Vendas)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem48.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem48.Text)
        ' Same pattern, opening Resumo_Compras.
        Me.AddChildForm(Of Resumo_Compras)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem65.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem65.Text)
        ' Same pattern, opening VendasPorGrupoClientes.
        Me.AddChildForm(Of VendasPorGrupoClientes)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Listagem de Artigos 
    ''' </summary>
    Private Sub ButtonItem78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem78.Click
        ' Unlike the other entries, this one builds and previews a FastReport report directly
        ' instead of opening a child form.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem78.Text)
        ' The report is created outside the Try so the Catch can still dispose it when loading
        ' fails.
        Dim report As New FastReport.Report

        ' The Try covers both loading the .frx and rewriting its connections. Any exception in
        ' either step shows the same "not found" message, even when the file exists but a
        ' connection step failed.
        Try
            ' Carrega ficheiro de definição de relatório
            report.Load(My.Settings.Reports.ToString() & "\Listagem_Artigos.frx")

            ' define a connectionstring
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                ' Every connection defined in the .frx is replaced with the application's
                ' BrirobexConnectionString, so the report reads the same database as the program
                ' whatever the file stored. A report with no connections makes the loop run zero
                ' times.
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            ' The warning text is chosen by My.Settings.idioma. Only "en-EN" and "es-ES" get their
            ' own wording. "it-IT", "fr-FR", "pt-PT" and any other or empty value all show the
            ' Portuguese text.
            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            ' Dispose and leave here, so a report that failed to load is never shown.
            report.Dispose()
            Exit Sub
        End Try

        ' mostra relatorio em preview
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        ' Before this, the preview buttons were set to All through FastReport's global Config,
        ' which affects later previews in the same process, not just this one. Dispose follows
        ' Show directly, so the report object is released as soon as Show returns.
        report.Show()
        report.Dispose()
    End Sub

    ''' <summary>
    ''' Mapas de Stock
    ''' </summary>
    Private Sub ButtonItem79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem79.Click
        ' Opens Actualiza_Stock for the stock maps entry.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem79.Text)
        Me.AddChildForm(Of Actualiza_Stock)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Inventário 
    ''' </summary>
    Private Sub ButtonItem80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem80.Click
        ' Opens the Inventario form.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem80.Text)
        Me.AddChildForm(Of Inventario)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Entregas Intrastat
    ''' </summary>
    Private Sub ButtonItem67_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem67.Click
        ' Opens the Intrastat form. The "_1" suffix is only part of the handler name; the Handles
        ' clause is what binds it to ButtonItem67.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem67.Text)
        Me.AddChildForm(Of Intrastat)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Vendas Artigos
    ''' </summary>
    Private Sub ButtonItem68_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem68.Click
        ' Opens VendasArtigos; bound to ButtonItem68 through Handles, like the handler above.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem68.Text)
        Me.AddChildForm(Of VendasArtigos)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Sair do Programa
    ''' </summary>
    ''' <remarks>Despoleta evento de saida</remarks>
    Private Sub ButtonItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem45.Click
        ' Each language branch runs the same sequence and differs only in the prompt text: ask
        ' Yes/No, stop on No with nothing changed, set sair, log, remove the user through
        ' ON_USERS2TableAdapter, then exit. A change to the exit sequence must be repeated in all
        ' six branches.
        Select Case My.Settings.idioma
            Case "it-IT"
                ' Answering No returns before sair is set or anything is logged, so a cancelled
                ' exit leaves no trace.
                If BrirobexComponents.MessageBox.Show("Vuoi uscire dal programma?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                ' sair is set before Application.Exit, so it is already True while the closing
                ' events raised by Exit run.
                sair = True

                ' The exit is logged only after confirmation and before the database calls, so the
                ' log line exists even if those calls throw.
                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ' DeleteUser receives the displayed user name from lblUser. Update then writes any
                ' pending changes in BrirobexDataSet.ON_USERS2. Both run before Application.Exit,
                ' while the form and its adapters still exist.
                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                ' Application.Exit asks every open form to close rather than ending the process at
                ' once.
                Application.Exit()

            ' The French branch shows the same Portuguese prompt as pt-PT.
            Case "fr-FR"
                If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                sair = True

                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                Application.Exit()

            ' English prompt; otherwise the same steps as the other branches.
            Case "en-EN"
                If BrirobexComponents.MessageBox.Show("Do you wish to exit the application ?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                sair = True

                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                Application.Exit()

            Case "pt-PT"
                If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                sair = True

                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                Application.Exit()

            ' Spanish prompt; otherwise the same steps.
            Case "es-ES"
                If BrirobexComponents.MessageBox.Show("Quieres salir del programa ?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                sair = True

                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                Application.Exit()
            ' Reached for an empty or unlisted idioma value, with the Portuguese prompt, so exit
            ' still works when the language setting is unknown.
            Case Else
                If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                sair = True

                Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem45.Text)

                ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                Application.Exit()
        End Select

    End Sub

    ''' <summary>
    '''Menu Principal
    ''' </summary>
    Private Sub ButtonItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click
        ' The entry is disabled before MenuPrincipal is opened, which blocks a second click from
        ' here. Nothing in this handler enables it again.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem41.Text)
        ButtonItem41.Enabled = False
        Me.AddChildForm(Of MenuPrincipal)(sender, True, Nothing)
    End Sub

#End Region

#Region "Tabelas"
    ''' <summary>
    ''' Países Clientes Fornecedores <Paises>
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX10.Click
        ' The Tabelas entries open maintenance forms for lookup data, all through AddChildForm
        ' with the same arguments. The summary comments give the table each form edits.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX10.Text)
        Me.AddChildForm(Of Paises)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Moedas Clientes Fornecedores <Tipos_Moeda>
    ''' </summary>
    Private Sub ButtonX9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX9.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX9.Text)
        ' Opens Tipos_Moeda, the currencies used for customers and suppliers.
        Me.AddChildForm(Of Tipos_Moeda)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX8.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX8.Text)
        ' Opens Tipos_IVA.
        Me.AddChildForm(Of Tipos_IVA)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX7.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX7.Text)
        ' Opens Tipos_Descontos.
        Me.AddChildForm(Of Tipos_Descontos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX6.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX6.Text)
        ' Opens Cond_Pagamento.
        Me.AddChildForm(Of Cond_Pagamento)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Viaturas para frota <Viaturas>
    ''' </summary>
    Private Sub ButtonX15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX15.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX15.Text)
        ' Opens Viaturas, the fleet vehicles table.
        Me.AddChildForm(Of Viaturas)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Zonas <Zonas>
    ''' </summary>
    Private Sub ButtonX14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX14.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX14.Text)
        ' Opens Zonas.
        Me.AddChildForm(Of Zonas)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Unidades de Medidas <UMedida>
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX12.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX12.Text)
        ' Opens UMedida, the units of measure.
        Me.AddChildForm(Of UMedida)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Modos de Cálculos de Compras <Modos_Calculo>
    ''' </summary>
    Private Sub ButtonX11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX11.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX11.Text)
        ' Opens Modos_Calculo, the purchase calculation modes.
        Me.AddChildForm(Of Modos_Calculo)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Cores
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX1.Text)
        ' Opens Cores.
        Me.AddChildForm(Of Cores)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Vendedores
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX5.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX5.Text)
        ' Opens Vendedores.
        Me.AddChildForm(Of Vendedores)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Departamentos
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX2.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX2.Text)
        ' Opens Departamentos.
        Me.AddChildForm(Of Departamentos)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Armazens
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX3.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX3.Text)
        ' Opens Armazens.
        Me.AddChildForm(Of Armazens)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX4.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX4.Text)
        ' Opens Cavaletes with the same child-form call as its neighbours.
        Me.AddChildForm(Of Cavaletes)(sender, True, Nothing)
    End Sub


    Private Sub ButtonX25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX25.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX25.Text)
        ' Opens Obras.
        Me.AddChildForm(Of Obras)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX24_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX24.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX24.Text)
        ' Opens InfoEmpresa through the same generic call, although it sits among the table
        ' entries.
        Me.AddChildForm(Of InfoEmpresa)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Fabricantes de Máquinas <Fabricantes_Maquinas>
    ''' </summary>
    Private Sub ButtonX28_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX28.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX28.Text)
        ' Opens Fabricantes_Maquinas.
        Me.AddChildForm(Of Fabricantes_Maquinas)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Máquinas <Maquinas>
    ''' </summary>
    Private Sub ButtonX27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX27.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX27.Text)
        ' Opens Maquinas, the last entry in the Tabelas region.
        Me.AddChildForm(Of Maquinas)(sender, True, Nothing)
    End Sub

#End Region
End Class
