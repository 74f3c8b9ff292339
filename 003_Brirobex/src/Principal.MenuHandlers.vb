' Handles the main ribbon form's buttons and menu items. Most handlers write one log line through
' Escreve_Log and then open a child window through AddChildForm. Several handlers first call
' Verifica_Validade_Licensa and open their window only when Val of its result is negative. The
' Documentos handlers share state with the rest of the form: they set TipoDocumento before opening
' the window and keep the returned window in ChildDocumentos. Two style items change StyleManager1
' and save the choice in My.Settings, and one item previews a FastReport report that is pointed at
' the application's connection string.
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub ButtonX26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX26.Click
        ' Every logged handler builds the same line, "<lblUser text> : <short date> - <long time>
        ' @ <form title> - Click: <button text>". The date and time come from two separate reads
        ' of Now, so near midnight the date and time parts can belong to different moments.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX26.Text)
        ' The window type is the generic argument, and the clicked control is passed on as sender.
        ' The third argument is Nothing here and in the other plain handlers, while the Documentos
        ' handlers pass a string built from the sender.
        AddChildForm(Of Brirobex.Linhas_Maquinas)(sender, True, Nothing)
    End Sub
    Private Sub ButtonX31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX31.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX31.Text)
        AddChildForm(Of Brirobex.AgrFormas)(sender, True, Nothing)
    End Sub
    Private Sub ButtonX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX30.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX30.Text)
        AddChildForm(Of Brirobex.AgrDimensionais)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX33.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX33.Text)
        AddChildForm(Of Brirobex.GruposTrabalho)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX29.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX29.Text)
        AddChildForm(Of Brirobex.Tipos_Transformacoes)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem63.Click
        ' The log text adds the word "Estilo" before the item text, so style changes can be told
        ' apart from window openings in the log.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: Estilo " & ButtonItem63.Text)
        ' The integer is cast straight to the DotNetBar eStyle enum, and the change applies at
        ' once through StyleManager1.
        Me.StyleManager1.ManagerStyle = CType(9, DevComponents.DotNetBar.eStyle)
        ' The setting holds the same number as a string, so it must stay equal to the value cast
        ' on the line above, or the style saved for later runs will differ from the one shown now.
        My.Settings.Estilo = "9"
        ' Without Save, the new Estilo value would exist only in memory and be lost when the
        ' application closes.
        My.Settings.Save()
    End Sub
    Private Sub ButtonItem77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem77.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: Estilo " & ButtonItem77.Text)
        ' Same steps as ButtonItem63 with the value 8. The cast number and the saved string again
        ' have to match.
        Me.StyleManager1.ManagerStyle = CType(8, DevComponents.DotNetBar.eStyle)
        My.Settings.Estilo = "8"
        My.Settings.Save()
    End Sub
    Private Sub ButtonItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem44.Click
        ' This handler and ButtonItem62 open their windows directly and write no log line first.
        AddChildForm(Of Brirobex.Pagamentos_Automaticos_ClientesNew)(sender, True, Nothing)
    End Sub
    Private Sub ButtonItem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem62.Click
        AddChildForm(Of Brirobex.Pagamentos_Automaticos_FornecedoresNew)(sender, True, Nothing)
    End Sub
    Private Sub ButtonItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem39.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem39.Text)
        ' TipoDocumento is assigned before AddChildForm runs, so it already holds the new value
        ' while the Documentos window is being created. Each Documentos handler differs only in
        ' this value and in the button it handles.
        TipoDocumento = "3"
        ' The third argument is the sender's ToString joined to its hash code with a colon, for
        ' example "Text:12345678", instead of Nothing. The window that comes back replaces
        ' whatever ChildDocumentos referred to before.
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem40.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem40.Text)
        ' Same sequence as ButtonItem39: log the click, set TipoDocumento, then open Documentos
        ' with the sender-based string.
        TipoDocumento = "4"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem81.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem81.Text)
        ' Because TipoDocumento is form-wide state, the most recent click decides the value seen
        ' by any code that reads it later.
        TipoDocumento = "5"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem82.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem82.Text)
        TipoDocumento = "6"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem35.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem35.Text)
        ' The values are plain strings and do not follow the order of the buttons; here
        ' ButtonItem35 sets "8" and ButtonItem36 sets "7".
        TipoDocumento = "8"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem36.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem36.Text)
        TipoDocumento = "7"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem37.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem37.Text)
        TipoDocumento = "19"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem83.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem83.Text)
        TipoDocumento = "9"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem54.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem54.Text)
        ' Same Documentos sequence, with its own TipoDocumento value.
        TipoDocumento = "22"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem55.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem55.Text)
        TipoDocumento = "16"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem56.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem56.Text)
        TipoDocumento = "20"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub
    Private Sub ButtonItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem57.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem57.Text)
        TipoDocumento = "21"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem61.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem61.Text)
        ' Plain handler: one log line, then AddChildForm with Nothing as the third argument.
        AddChildForm(Of Brirobex.Recibos_For)(sender, True, Nothing)
    End Sub
    Private Sub ButtonItem84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem84.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem84.Text)
        AddChildForm(Of Brirobex.Vendas_Por_Cliente)(sender, True, Nothing)
    End Sub
    Private Sub ButtonItem87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem87.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem87.Text)
        ' Val turns the returned string into a number, and any result of zero or more shows the
        ' expiry message instead of opening the window. For example, "-3" opens AboutBox1, while
        ' "0" or "5" block it; a string that does not start with a number gives 0 under Val, so it
        ' blocks too.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddChildForm(Of Brirobex.AboutBox1)(sender, True, Nothing)
        End If

    End Sub
    Private Sub ButtonItem88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem88.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem88.Text)
        ' Same license test as ButtonItem87, written as an early Exit Sub rather than an Else
        ' branch, with the same effect.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        AddChildForm(Of Brirobex.ConfAtOrders)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem89_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem89.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem89.Text)
        TipoDocumento = "24"
        ChildDocumentos = AddChildForm(Of Brirobex.Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub BtnFaturaAdiantamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnNotaCreditoAdiantamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub BtnAuditarDocs_Click(sender As System.Object, e As System.EventArgs) Handles BtnAuditarDocs.Click
        ' The dialog must return OK before anything else happens, so a cancelled dialog writes no
        ' log line and skips the license test.
        Dim dialogBox As New OptionPWD("_ADMIN_", "Digite o código de manutenção :")

        If (dialogBox.ShowDialog() = DialogResult.OK) Then
            Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnAuditarDocs.Text)
            ' The license test runs only after the dialog succeeds, so a user with an expired
            ' license still passes through the dialog before seeing the message.
            If Val(Verifica_Validade_Licensa()) >= 0 Then
                BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                AddChildForm(Of Brirobex.FrmAuditarDocs)(sender, True, Nothing)
            End If
        End If
        ' Dispose is reached on both the OK and the cancel paths, because it sits after the If
        ' block.
        dialogBox.Dispose()
    End Sub

    Private Sub BtnDatabaseVerify_Click(sender As System.Object, e As System.EventArgs) Handles BtnDatabaseVerify.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnDatabaseVerify.Text)
        ' Same license gate as the other checked handlers: a Val result of zero or more shows the
        ' message and opens nothing.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddChildForm(Of Brirobex.FrmVerifyDatabase)(sender, True, Nothing)
        End If
    End Sub

    Private Sub lblUser_Click(sender As System.Object, e As System.EventArgs) Handles lblUser.Click

    End Sub

    Private Sub BtnCompositeProduct_Click(sender As System.Object, e As System.EventArgs) Handles BtnCompositeProduct.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnCompositeProduct.Text)
        ' Plain handler with no license test.
        AddChildForm(Of Brirobex.FrmGroupedProduct)(sender, True, Nothing)
    End Sub

    Private Sub Principal_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
    End Sub

    Private Sub BtnCapacity_Click(sender As System.Object, e As System.EventArgs) Handles BtnCapacity.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnCapacity.Text)

        ' FrmCapacity opens only when Val of the license result is negative.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddChildForm(Of Brirobex.FrmCapacity)(sender, True, Nothing)
        End If

    End Sub

    Private Sub BtnProductManagement_Click(sender As System.Object, e As System.EventArgs) Handles BtnProductManagement.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnProductManagement.Text)
        ' No license test here, unlike the stock zero and manual stock handlers further down.
        AddChildForm(Of Brirobex.FrmCheckingAccountProduct)(sender, True, Nothing)

    End Sub

    Private Sub BtnItemStock_Click(sender As System.Object, e As System.EventArgs) Handles BtnItemStock.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnItemStock.Text)
        ' Opens the window through AddChildFormArgs, passing a Type object and an empty
        ' constructor-argument array instead of a generic type argument. The remaining arguments
        ' match the other handlers.
        AddChildFormArgs(GetType(Brirobex.FrmStock), sender, New Object() {}, True, Nothing)
    End Sub

    Private Sub BtnStockZero_Click(sender As System.Object, e As System.EventArgs) Handles BtnStockZero.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnStockZero.Text)
        ' FrmStockZero and FrmStockManual both use the same license gate before opening.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddChildForm(Of Brirobex.FrmStockZero)(sender, True, Nothing)
        End If
    End Sub

    Private Sub BtnStockManual_Click(sender As System.Object, e As System.EventArgs) Handles BtnStockManual.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnStockManual.Text)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddChildForm(Of Brirobex.FrmStockManual)(sender, True, Nothing)
        End If
    End Sub

    Private Sub ButtonItem90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem90.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem90.Text)
        ' ButtonItem90 and ButtonItem91 are plain handlers that open their windows without a
        ' license test.
        AddChildForm(Of Brirobex.Balancete)(sender, True, Nothing)
    End Sub
    Private Sub ButtonItem91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem91.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem91.Text)
        AddChildForm(Of Brirobex.Balancete_FOR)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem93.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem93.Text)
        ' The report object is created before the Try block so that both the failure path and the
        ' normal path can dispose it.
        Dim FRX As New FastReport.Report
        Try
            ' The file path is the Reports setting with "\Stock_Minimo.frx" appended. Any failure
            ' while loading the file goes to the Catch block.
            FRX.Load(My.Settings.Reports.ToString & "\Stock_Minimo.frx")
            ' Every connection stored in the report is rewritten to
            ' My.Settings.BrirobexConnectionString, so the report reads the same database as the
            ' application. With zero connections the upper bound is -1 and the loop body never
            ' runs.
            For I = 0 To FRX.Dictionary.Connections.Count - 1
                FRX.Dictionary.Connections(I).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            ' The language is chosen from My.Settings.idioma. "en-EN" gets English text and
            ' "es-ES" gets Spanish, while "it-IT", "fr-FR", "pt-PT" and any other value all show
            ' the Portuguese message.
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
            ' The report is disposed before Exit Sub, because the Dispose at the end of the method
            ' is never reached on this path.
            FRX.Dispose()
            Exit Sub
        End Try
        ' PreviewSettings belongs to FastReport's static Config, so this value also applies to any
        ' report previewed later in the process. It must be set before Show for this preview to
        ' use it.
        FastReport.Utils.Config.PreviewSettings.Buttons = 8191
        FRX.Show()
        ' Dispose runs only after Show returns.
        FRX.Dispose()
    End Sub

End Class
