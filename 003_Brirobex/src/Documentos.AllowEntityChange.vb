Imports System.Data.SqlClient
Imports BrirobexComponents
Imports Brirobex.Lists

Imports BrirobexInternetServices
Imports Brirobex.Exceptions
Imports GarvaNix
Imports Brirobex.Services.WebServices

Imports Microsoft.VisualBasic.PowerPacks
Imports System.Enum

Imports Brirobex.Vidro.Contractor

Imports PDF = Brirobex.Pdf
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports BusinessLogic = Brirobex.BusinessLogic
Imports Brirobex.Model
Imports FensaRia
Imports Brirobex.Miscellaneous
Imports Brirobex.SDK

Imports System.IO.FileAccess
Imports System.IO.FileStream
Imports BrirobexAT


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Funções"

#Region "Ambas"

#Region "Escrita"

#Region "Mudar Entidade"

    ''' <summary>
    ''' Decides whether the document's customer or supplier may be replaced by the entity with code
    ''' newEntityCode. True lets the change go ahead and False blocks it. Every path writes exactly
    ''' one log line before returning, shaped as "&lt;Principal.lblUser text&gt; : &lt;date&gt; -
    ''' &lt;time&gt; @ &lt;form title&gt; - Mudar Entidade de Documento &lt;EntityId&gt;[Antes:
    ''' &lt;old&gt; | Depois: &lt;new&gt;] OK!" or "... KO (&lt;reason&gt;)!". There is no space
    ''' between EntityId and the bracket. Antes always shows documentoCb.Cod_Cliente, in the
    ''' supplier branch too. Every KO also shows a warning box. The checks run in this order: same
    ''' code, generic current entity, document lines, then a field-by-field comparison of the
    ''' current and new records, chosen by document type.
    ''' </summary>
    Private Function AllowEntityChange(documentoCb As Brirobex.Model.DocumentoCbTable, newEntityCode As String) As Boolean

        ' Only the new code is trimmed; the stored Cod_Cliente is compared as stored. The log
        ' writes newEntityCode untrimmed. newEntityCode must not be Nothing, since calling Trim on
        ' it throws. Picking the same entity again is accepted with an OK log and no message.
        If newEntityCode.Trim = documentoCb.Cod_Cliente Then
            'is same, no changes needed
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")

            ' This return comes before GetLines, so a document whose body cannot be read still
            ' passes when the code is unchanged.
            Return True
        ElseIf documentoCb.Cod_Cliente = "0" Or
               documentoCb.Nome_Cliente.Equals("Consumidor Final", StringComparison.CurrentCultureIgnoreCase) Or
               documentoCb.Nome_Cliente.Equals("Cliente Final", StringComparison.CurrentCultureIgnoreCase) Or
               documentoCb.Nome_Cliente.Equals("Fornecedor Final", StringComparison.CurrentCultureIgnoreCase) Or
               documentoCb.Nome_Cliente.Equals("Cliente Indiferenciado", StringComparison.CurrentCultureIgnoreCase) Or
               documentoCb.Nome_Cliente.Equals("Fornecedor Indiferenciado", StringComparison.CurrentCultureIgnoreCase) Then
            'no need to check
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")
            ' This branch covers a current entity whose code is "0" or whose name is one of the
            ' five listed names, matched ignoring case under the current culture. No fields are
            ' compared and the change is always allowed. The warning only asks the user to check
            ' the lines by hand and does not block. Or evaluates every operand, so Nome_Cliente is
            ' read even when Cod_Cliente is "0" and must not be Nothing here.
            BrirobexComponents.MessageBox.Show("Verifique se as linhas de documento refletem as condições especificadas na ficha da nova entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' The generic-entity path also returns before the lines are read, so a body read error
            ' is not reported for these documents.
            Return True
        End If

        'get lines
        Dim localLines As Dictionary(Of String, Brirobex.Model.DocumentoLnTable) = documentoCb.GetLines

        ' A Nothing result from GetLines counts as a read failure and blocks the change. An empty
        ' dictionary is handled differently: it allows the change just below.
        If IsNothing(localLines) Then
            ' Every KO line in this method has the same shape as the OK lines. The reason sits in
            ' parentheses after KO and before the closing exclamation mark, so searching the log
            ' for "] KO (" finds each blocked change and the bracketed text gives its cause. Date
            ' and time come from two separate reads of Date.Now, formatted with the current
            ' culture's short date and long time patterns.
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao ler corpo do documento)!")
            ' The warning repeats the log reason for the user. It offers only an OK button and the
            ' next step returns False, so the user cannot override a block from this dialog.
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Each read failure in this method returns False, so the change is blocked rather than
            ' allowed unchecked. The same holds for the current client, its EntityId and the new
            ' client's Refresh.
            Return False
        ElseIf localLines.Count = 0 Then
            'no need to check
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")

            ' No lines means no record comparison. The change is allowed without loading either
            ' the current or the new entity, so a bad newEntityCode is not detected on this path.
            Return True
        Else 'continue check

            ' The document type picks the table compared: client types use ClientesTable and
            ' supplier types use FornecedoresTable. The client list is tested first, so a type in
            ' both lists takes the client path. A type in neither list is allowed without any
            ' comparison at the end.
            If DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc) Then

                ' The current client comes from the document through GetCliente, while the new one
                ' is built further down from the trimmed code, so the two records reach the
                ' comparison by different routes. This read happens only after the document was
                ' found to have at least one line and a type in the client list.
                Dim localCurrentCliente As Brirobex.Model.ClientesTable = documentoCb.GetCliente

                ' Checking the current record for Nothing first matters: the EntityId test below
                ' would throw on a Nothing record.
                If IsNothing(localCurrentCliente) Then

                    ' The log is written before the box is shown, the same order as on every other
                    ' KO path, so the record of the block exists as soon as the warning appears.
                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao ler cliente)!")
                    BrirobexComponents.MessageBox.Show("Erro ao ler cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ' Returning here means the new code is never loaded, so a new code that would
                    ' also fail is not reported while the current client cannot be read.
                    Return False
                ElseIf IsNothing(localCurrentCliente.EntityId) Then

                    ' A loaded current record whose EntityId is Nothing is treated as not obtained
                    ' and also blocks.
                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao obter cliente)!")
                    ' On screen the two early failures differ only by their verb: ler when
                    ' GetCliente gave Nothing, obter when the record came back without an
                    ' EntityId.
                    BrirobexComponents.MessageBox.Show("Erro ao obter cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ' Like the return above, this blocks before localNewCliente is constructed, so
                    ' the new code is not looked up at all.
                    Return False
                Else

                    'get new cliente for comparision
                    Dim localNewCliente As New ClientesTable(_modelContext, Nothing, newEntityCode.Trim)

                    ' The new client is built from the trimmed code and read by Refresh. A False
                    ' return blocks before any field is compared, so the comparisons below always
                    ' see a refreshed new record.
                    If Not localNewCliente.Refresh Then

                        ' Only the Boolean result of Refresh is examined here, and no field of
                        ' localNewCliente is read unless Refresh returned True. Whatever makes
                        ' Refresh fail for the given code, the outcome is the same reason text,
                        ' Erro ao ler novo cliente, with the untrimmed code under Depois.
                        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao ler novo cliente)!")
                        ' On the client path the box wording matches the log reason, with cliente
                        ' in both. The supplier path further down keeps the client wording in its
                        ' boxes.
                        BrirobexComponents.MessageBox.Show("Erro ao ler novo cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        ' This is the last read-failure exit on the client path. Past the Else
                        ' both records are loaded, and only a field difference can still block.
                        Return False

                    Else

                        'if current and new documents has same ClientesTable then continue checking - ignore nulls

                        If localCurrentCliente.Pais <> localNewCliente.Pais Then

                            ' The comparisons run in a fixed order and stop at the first
                            ' difference, so the log and the message name only that field. Fields
                            ' further down may differ as well. Reordering the checks changes which
                            ' reason the user sees, not whether the change is blocked.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Pais)!")
                            ' Worked case: a current record with Pais PT and a new one with Pais
                            ' ES block here with the label Pais, even if Moeda and the discounts
                            ' also differ, because the ElseIf chain stops at its first true test.
                            ' Log and box use the same label for this field.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Pais!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Moeda <> localNewCliente.Moeda Then

                            ' If these properties are nullable value types, a <> with a missing
                            ' value on either side yields Nothing, which the If treats as False.
                            ' The test then falls through to the next field, which matches the
                            ' note about ignoring nulls above.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Moeda)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' Currency is compared right after country, so two records in the same
                            ' country with different currencies are reported as Moeda.
                            Return False

                        ElseIf localCurrentCliente.Nacional <> localNewCliente.Nacional Then

                            ' Nacional and Estrangeiro are compared as independent fields. The
                            ' code does not derive one from the other, so each has to match on its
                            ' own.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Nacional)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Nacional!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Estrangeiro <> localNewCliente.Estrangeiro Then

                            ' Estrangeiro is tested after Nacional, so when both differ only
                            ' Nacional appears in the log and the box.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Estrangeiro)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Estrangeiro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' Passing this test means country, currency and both origin flags
                            ' agree. The tax and exemption fields come next.
                            Return False

                        ElseIf localCurrentCliente.Tipo_IVA <> localNewCliente.Tipo_IVA Then

                            ' Tipo_IVA is the field compared here. The log spells it Tipo_Iva,
                            ' which matters when searching log files.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Tipo_Iva)!")
                            ' The box shows Tipo_IVA while the log line above writes Tipo_Iva, so
                            ' search for both spellings when matching a user's report to the log.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Tipo_IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' Tax type comes before the exemption fields, so a change that alters
                            ' both the tax type and the exemption is reported as Tipo_IVA only.
                            Return False

                        ElseIf localCurrentCliente.RIsencao <> localNewCliente.RIsencao Then

                            ' RIsencao and RIsencaoCode are checked separately, so matching codes
                            ' with differing RIsencao values still block, and the reverse holds
                            ' too.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: RIsencao)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: RIsencao!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.RIsencaoCode <> localNewCliente.RIsencaoCode Then

                            ' This test is reached only when RIsencao matched. A pair with the
                            ' same RIsencao but a different RIsencaoCode blocks here, and both the
                            ' log and the box name RIsencaoCode.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: RIsencaoCode)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: RIsencaoCode!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Tb_Precos <> localNewCliente.Tb_Precos Then

                            ' The price table is compared only for clients; the supplier branch
                            ' has no such check.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Tabela de Preços)!")
                            ' The log writes Tabela de Preços with a cedilla while the box writes
                            ' Tabela de Precos without one, so a text search for one form misses
                            ' the other.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Tabela de Precos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' The price table is compared before any discount, so a new client
                            ' with a different price table and different discounts is reported
                            ' only as a price-table mismatch.
                            Return False

                        ElseIf localCurrentCliente.Desconto_PP <> localNewCliente.Desconto_PP Then

                            ' The seven discount fields, Desconto_PP, Desconto_1 to Desconto_3,
                            ' DescVS, DescVD, DescVT, DescPC and DescVTp, all share the label
                            ' Descontos. The log does not say which one differs, so compare the
                            ' two records to find it.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            ' Worked case: Desconto_PP equal, Desconto_1 equal and Desconto_2 of 5
                            ' against 7 pass the first two tests and block at Desconto_2. That
                            ' logs the same Descontos label a Desconto_PP mismatch would give.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Desconto_1 <> localNewCliente.Desconto_1 Then

                            ' Desconto_1 is tested only after Desconto_PP matched. From here to
                            ' DescVTp every test logs the identical reason text.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Desconto_2 <> localNewCliente.Desconto_2 Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Desconto_3 <> localNewCliente.Desconto_3 Then

                            ' Desconto_3 ends the numbered discounts. The DescV* and DescPC fields
                            ' that follow are compared only on this client path, not for
                            ' suppliers.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.DescVS <> localNewCliente.DescVS Then

                            ' DescVS opens the second run of discount fields. Their order among
                            ' DescVS, DescVD, DescVT, DescPC and DescVTp only decides which test
                            ' fires first, since all of them report Descontos.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.DescVD <> localNewCliente.DescVD Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.DescVT <> localNewCliente.DescVT Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.DescPC <> localNewCliente.DescPC Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.DescVTp <> localNewCliente.DescVTp Then

                            ' DescVTp is the last discount test. A client pair that gets past it
                            ' has all seven discount fields equal and moves on to the multiples.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Simples <> localNewCliente.Multiplo_Simples Then

                            ' The five Multiplo_* fields, Simples, Duplo, Triplo, Temperado,
                            ' Impresso and Laminado, share the label Multiplos.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            ' Six Multiplo_* tests follow in the order Simples, Duplo, Triplo,
                            ' Temperado, Impresso and Laminado. Any of them produces this same
                            ' Multiplos text in the log and the box.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Duplo <> localNewCliente.Multiplo_Duplo Then

                            ' Multiplo_Duplo is tested only when Multiplo_Simples matched. A
                            ' difference in both shows the same Multiplos text, so one log line
                            ' gives no count of how many fields differ.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Triplo <> localNewCliente.Multiplo_Triplo Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Temperado <> localNewCliente.Multiplo_Temperado Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Impresso <> localNewCliente.Multiplo_Impresso Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.Multiplo_Laminado <> localNewCliente.Multiplo_Laminado Then

                            ' Multiplo_Laminado closes the multiples group. Past this test all six
                            ' multiple fields are equal.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Multiplos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Multiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVSmin <> localNewCliente.AreaVSmin Then

                            ' The six minimum-area fields, from AreaVSmin to AreaVLmin, share the
                            ' label Area Minima.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            ' Six minimum-area tests run in the order VS, VD, VT, VTemp, VI and
                            ' VL. Worked case: AreaVSmin equal and AreaVDmin of 0.5 against 0.3
                            ' pass this test and block at the next one, still logged as Area
                            ' Minima.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVDmin <> localNewCliente.AreaVDmin Then

                            ' The worked case above stops here: AreaVDmin of 0.5 against 0.3 makes
                            ' this test true, and the KO text is Area Minima, identical to an
                            ' AreaVSmin mismatch.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVTmin <> localNewCliente.AreaVTmin Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVTempMin <> localNewCliente.AreaVTempMin Then

                            ' AreaVTempMin is capitalised differently from its neighbours, but it
                            ' belongs to the same Area Minima group and logs the same text.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVImin <> localNewCliente.AreaVImin Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AreaVLmin <> localNewCliente.AreaVLmin Then

                            ' AreaVLmin is the last minimum-area test. Reaching the surcharges
                            ' means all six minimum areas matched.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Area Minima)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Area Minima!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVS <> localNewCliente.AgrAMVS Then

                            ' The six AgrAM* surcharge fields share the label Agravamentos with
                            ' the limits further down.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            ' The surcharge values are tested in the order VS, VD, VT, VTMP, VI
                            ' and VL, then the six limits in that same order, all under one label.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVD <> localNewCliente.AgrAMVD Then

                            ' AgrAMVD is reached only when AgrAMVS matched. The KO text is the
                            ' same for all twelve surcharge and limit tests, so the record pair
                            ' must be compared to find the field.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVT <> localNewCliente.AgrAMVT Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVTMP <> localNewCliente.AgrAMVTMP Then

                            ' AgrAMVTMP pairs with LimAgrAMVTMP further down. A value and its
                            ' limit are compared in separate tests, so either one alone can block.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVI <> localNewCliente.AgrAMVI Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.AgrAMVL <> localNewCliente.AgrAMVL Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVS <> localNewCliente.LimAgrAMVS Then

                            ' The LimAgrAM* limits are logged under Agravamentos too. A KO with
                            ' that label can come from any of twelve fields: the six AgrAM* values
                            ' and their six limits.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            ' Worked case: all six AgrAM* values equal, LimAgrAMVS equal and
                            ' LimAgrAMVD differing pass this test and block at the next one. That
                            ' is logged as Agravamentos, exactly as a difference in AgrAMVD would
                            ' be.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVD <> localNewCliente.LimAgrAMVD Then

                            ' The worked case above stops here: LimAgrAMVD differs while every
                            ' earlier field matched.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVT <> localNewCliente.LimAgrAMVT Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVTMP <> localNewCliente.LimAgrAMVTMP Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVI <> localNewCliente.LimAgrAMVI Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentCliente.LimAgrAMVL <> localNewCliente.LimAgrAMVL Then

                            ' LimAgrAMVL is the last test of the fixed chain. When it passes,
                            ' control enters the Else below, where only the base-price group can
                            ' still block.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Agravamentos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' This is the final Return False of the unconditional client checks.
                            ' Every field up to LimAgrAMVL has now been compared.
                            Return False

                        Else

                            ' Base-price fields are compared when either record has
                            ' UsaPBaseCliente set. A move between a record that uses base prices
                            ' and one that does not therefore still needs equal base values. The
                            ' flag itself is never compared. Two records that differ only in
                            ' UsaPBaseCliente pass when their base values match, and when neither
                            ' sets it, differing base values do not block.
                            If localCurrentCliente.UsaPBaseCliente = True Or localNewCliente.UsaPBaseCliente = True Then 'duplo

                                'verificar base
                                If localCurrentCliente.Vd_Duplo_Base <> localNewCliente.Vd_Duplo_Base Then

                                    ' Vd_Duplo_Base, Caixa_Base and Vd_Duplo_Preco_Base are
                                    ' checked in that order, each with its own label, so these
                                    ' three KOs are distinguishable in the log.
                                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Base Vidro Duplo)!")
                                    ' Worked case: a current UsaPBaseCliente of True and a new one
                                    ' of False make the group apply through the Or. With
                                    ' Vd_Duplo_Base equal and Caixa_Base of 10 against 12, this
                                    ' test passes and the next one blocks with Caixa Base de Vidro
                                    ' Duplo.
                                    BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Base Vidro Duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                                    Return False

                                ElseIf localCurrentCliente.Caixa_Base <> localNewCliente.Caixa_Base Then

                                    ' Caixa_Base is checked only after Vd_Duplo_Base matched. The
                                    ' worked case above stops here, and its label differs from the
                                    ' labels of the other two base fields.
                                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Caixa Base de Vidro Duplo)!")
                                    BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Caixa Base de Vidro Duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                                    Return False

                                ElseIf localCurrentCliente.Vd_Duplo_Preco_Base <> localNewCliente.Vd_Duplo_Preco_Base Then

                                    ' Vd_Duplo_Preco_Base is the last base test. It is reached
                                    ' only when the base value and the box base already matched.
                                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do cliente anterior e seguinte não coincidem: Preço Base de Vidro Duplo)!")
                                    BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Preço Base de Vidro Duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                                    ' When all three base fields match, the inner If ends without
                                    ' returning and control falls through to the shared OK log
                                    ' after it. A pair with UsaPBaseCliente set on neither side
                                    ' lands there as well.
                                    Return False

                                End If

                            End If

                            'If we got here, OK.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")

                            ' This line is reached only when every compared client field matches.
                            ' When base prices apply to either side, the three base fields must
                            ' match too.
                            Return True
                        End If

                    End If 'Not localNewCliente.Refresh

                End If 'IsNothing(localCurrentCliente.EntityId)

            ElseIf DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc) Then

                ' The supplier comparison covers only country, currency, Nacional, Estrangeiro,
                ' Regime_IVA, RIsencao, RIsencaoCode and the four discounts. No price table,
                ' multiple, minimum-area, surcharge or base-price field is compared in this
                ' branch.
                Dim localCurrentFornecedor As Brirobex.Model.FornecedoresTable = documentoCb.GetFornecedor

                ' The supplier path mirrors the client one: a Nothing from GetFornecedor blocks
                ' first, because the EntityId test after it would throw on a Nothing record. This
                ' branch runs only for types not in the client list, since that list is tested
                ' before this one.
                If IsNothing(localCurrentFornecedor) Then

                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao ler fornecedor)!")
                    ' The user messages in this branch use the client wording; only the log text
                    ' says fornecedor. Use the log to tell a supplier failure from a client one.
                    BrirobexComponents.MessageBox.Show("Erro ao ler cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                ElseIf IsNothing(localCurrentFornecedor.EntityId) Then

                    ' A loaded supplier with no EntityId logs Erro ao obter fornecedor while the
                    ' box says cliente. The ler and obter verbs still tell the two early failures
                    ' apart on screen.
                    Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao obter fornecedor)!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ' Like the return above, this blocks before the new supplier is constructed,
                    ' so the new code is not looked up.
                    Return False
                Else

                    'get new fornecedor for comparision
                    Dim localNewFornecedor As New Brirobex.Model.FornecedoresTable(_modelContext, Nothing, newEntityCode.Trim)

                    ' Same rule as for clients: the new supplier comes from the trimmed code, and
                    ' a failed Refresh blocks before any field is compared.
                    If Not localNewFornecedor.Refresh Then

                        ' Antes in this log still comes from Cod_Cliente, the same field the
                        ' client path uses. Supplier log lines therefore show the document's
                        ' stored entity code under that name.
                        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (Erro ao ler novo fornecedor)!")
                        BrirobexComponents.MessageBox.Show("Erro ao ler novo cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        ' Past the Else both supplier records are loaded, and only a field
                        ' difference can still block.
                        Return False

                    Else

                        'if current and new documents has same fornecedor then continue checking - ignore nulls

                        If localCurrentFornecedor.Pais <> localNewFornecedor.Pais Then

                            ' The supplier order is Pais, Moeda, Nacional, Estrangeiro,
                            ' Regime_IVA, RIsencao, RIsencaoCode, then Desconto_PP and Desconto_1
                            ' to Desconto_3. Worked case: Pais equal and Moeda of EUR against USD
                            ' pass this test and block at the next one as Moeda.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Pais)!")
                            ' Mismatch messages for suppliers reuse the client text as well. The
                            ' field label in the log is the reliable reason.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Pais!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Moeda <> localNewFornecedor.Moeda Then

                            ' A supplier pair with equal Pais and a differing Moeda ends here. The
                            ' log says fornecedor and the box says cliente.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Moeda)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Nacional <> localNewFornecedor.Nacional Then

                            ' For suppliers too, Nacional and Estrangeiro are independent fields,
                            ' and each must match separately.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Nacional)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Nacional!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Estrangeiro <> localNewFornecedor.Estrangeiro Then

                            ' When both Nacional and Estrangeiro differ, only Nacional is
                            ' reported, since that test comes first.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Estrangeiro)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Estrangeiro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Regime_IVA <> localNewFornecedor.Regime_IVA Then

                            ' Suppliers compare Regime_IVA where clients compare Tipo_IVA, yet
                            ' both logs use the label Tipo_Iva.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Tipo_Iva)!")
                            ' The box shows Tipo_IVA here too, so nothing on screen shows that
                            ' Regime_IVA was the field compared.
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Tipo_IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.RIsencao <> localNewFornecedor.RIsencao Then

                            ' The exemption checks come after the tax regime, so a pair that
                            ' differs in both Regime_IVA and RIsencao is reported as Tipo_Iva.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: RIsencao)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: RIsencao!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.RIsencaoCode <> localNewFornecedor.RIsencaoCode Then

                            ' This test is reached only when RIsencao matched. As on the client
                            ' path, a differing exemption code alone still blocks.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: RIsencaoCode)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: RIsencaoCode!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Desconto_PP <> localNewFornecedor.Desconto_PP Then

                            ' Worked case: a supplier pair equal on every field up to RIsencaoCode
                            ' but with Desconto_PP of 3 against 0 blocks here, logged as Descontos
                            ' under the fornecedor wording.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Desconto_1 <> localNewFornecedor.Desconto_1 Then

                            ' Desconto_1 is reached only after Desconto_PP matched. The four
                            ' supplier discounts share one label, so compare the two records to
                            ' see which one differed.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Desconto_2 <> localNewFornecedor.Desconto_2 Then

                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Return False

                        ElseIf localCurrentFornecedor.Desconto_3 <> localNewFornecedor.Desconto_3 Then

                            ' Desconto_3 is the last supplier test. A pair that passes it reaches
                            ' the Else below and is logged OK, even if fields compared only for
                            ' clients differ.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] KO (As fichas do fornecedor anterior e seguinte não coincidem: Descontos)!")
                            BrirobexComponents.MessageBox.Show("As fichas do cliente anterior e seguinte não coincidem: Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            ' This is the final Return False of the supplier chain. A pair that
                            ' reaches the Else has matched on every field from Pais through
                            ' Desconto_3.
                            Return False

                        Else
                            'If we got here, OK.
                            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")

                            ' This line is reached only when all eleven compared supplier fields
                            ' match.
                            Return True
                        End If
                    End If

                End If

            Else
                'no need to check
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Mudar Entidade de Documento " & documentoCb.EntityId & "[Antes: " & documentoCb.Cod_Cliente & " | Depois: " & newEntityCode & "] OK!")

                ' A document type in neither list is allowed without comparing records and is
                ' still logged as OK.
                Return True
            End If

        End If

    End Function

#End Region

#End Region

#End Region

#End Region

End Class
