' Checks the record held in _downPaymentHeader before it is accepted, and returns True only when
' every rule holds. _ValidateData walks the fields in a fixed order: identity, period, currency,
' seller, zone, VAT, customer, document counts, money values, status and audit fields. It stops at
' the first rule that fails. That failure is reported twice with the same text: once through
' Funcoes_Partilhadas.Escreve_Log, prefixed with the user shown in Principal.lblUser, the current
' date and time and the form caption, and once as a warning box from
' BrirobexComponents.MessageBox. Besides the header, the method reads the form's _vatType field,
' which decides whether the VAT-exemption fields are required, so that field has to hold the
' matching VAT data before the call.
Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method returns False at the first broken rule, after logging and showing only that one
    ''' message. A user with several faulty fields therefore sees the problems one at a time, in the
    ''' order the checks appear below, and reordering the blocks changes which error comes up first.
    ''' The method assigns nothing, so calling it again after the user edits the data simply re-runs
    ''' every check from the top.
    ''' </summary>
    Private Function _ValidateData() As Boolean

        ' The With block evaluates _downPaymentHeader once. Every leading-dot member below reads
        ' from that same object, so all checks in one call see one record. Any rule that compares
        ' two fields, such as the dates or the count sums, relies on this.
        With _downPaymentHeader

            ' Code is rejected first when it has no value and then when it is below 1. Zero and
            ' negative numbers count as invalid, and 1 is the smallest accepted value. If Code is
            ' a non-nullable number, IsNothing on it is never True and only the range test below
            ' can fail.
            If IsNothing(.Code) Then
                ' The log line is built as user, " : ", short date, " - ", long time, " @ ", form
                ' caption, " - ERRO - ", message. Every failure branch in this method writes its
                ' log line in this same shape, with the same message text that the box then shows.
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código> é obrigatório!")
                ' The box repeats the log message prefixed with "Erro:", titled with
                ' Application.ProductName, with a single OK button and a warning icon. Only the
                ' wording identifies the failing field; the caller receives just the Boolean.
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Returning here skips every later check and the final Return True. The caller
                ' learns only that validation failed; which field failed is recorded solely in the
                ' log and the box text.
                Return False
            Else
                ' The "not valid" wording ("não é válido") separates an out-of-range Code from a
                ' missing one ("é obrigatório"), so the log shows which of the two cases happened.
                If .Code < 1 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The presence test must come before the Trim test in the Else branch. Calling Trim on
            ' a Nothing string would throw instead of showing the friendly message, which is why
            ' each text field is checked in two nested steps.
            If IsNothing(.Name) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' Trim strips leading and trailing white space, so a name of only spaces, such as
                ' "   ", becomes "" with length 0 and is rejected. The message then carries the
                ' "(vazio)" suffix, which marks a blank value as distinct from an absent one.
                If .Name.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Description follows the same two-step rule as Name: missing and blank are reported
            ' separately, and any text with at least one non-space character passes.
            If IsNothing(.Description) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Descrição> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Descrição> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .Description.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Descrição> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Descrição> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Both dates are checked only for presence here. Any date value passes on its own, and
            ' their order is tested after both are known to be present.
            If IsNothing(.BeginDate) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Data de Início> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Data de Início> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' EndDate must also be present before the comparison below, which needs both ends of
            ' the period.
            If IsNothing(.EndDate) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Data de Fim> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Data de Fim> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' This runs only after both presence checks have passed, so it compares two present
            ' values. Strictly greater fails: a BeginDate equal to EndDate passes, which allows a
            ' one-day period, while a BeginDate one day after EndDate is rejected. Any time-of-day
            ' part the values carry also takes part in the comparison.
            If .BeginDate > .EndDate Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - A data de início não pode ser superior à data de fim!")
                Global.BrirobexComponents.MessageBox.Show("Erro: A data de início não pode ser superior à data de fim!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The currency identifier goes through three ordered tests (missing, blank, then not
            ' EUR), each with its own message.
            If IsNothing(.CurrencyID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Moeda> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Moeda> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A whitespace-only identifier is stopped here, before the EUR comparison, so it
                ' gets the blank message rather than the "must be EUR" one.
                If .CurrencyID.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Moeda> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Moeda> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The comparison uses the trimmed value, so " EUR " passes. Any other identifier,
                ' such as "USD", stops validation here, which limits records accepted by this
                ' method to that single currency.
                If Not .CurrencyID.Trim = "EUR" Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Moeda> tem que ser EUR!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Moeda> tem que ser EUR!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The currency name has its own three-step rule mirroring the identifier. The two are
            ' checked independently, so the identifier "EUR" with a different name still fails
            ' below.
            If IsNothing(.CurrencyName) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome Moeda> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome Moeda> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A blank name is reported before the content test, keeping the "(vazio)" message
                ' for whitespace-only input.
                If .CurrencyName.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome Moeda> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome Moeda> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Only "Euro" after trimming passes. "Euro " is accepted, and a variant such as
                ' "Euros" is rejected with the "tem que ser Euro" message.
                If Not .CurrencyName.Trim = "Euro" Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome Moeda> tem que ser Euro!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome Moeda> tem que ser Euro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The seller identifier uses the same rule as Code: it must have a value and be at
            ' least 1.
            If IsNothing(.SellerID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Vendedor> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Vendedor> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A seller identifier of 0 is rejected here like a negative one, so 0 cannot be
                ' used to mean "no seller".
                If .SellerID < 1 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Vendedor> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Vendedor> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Seller code and seller name only need to be non-blank. Their content is not compared
            ' with SellerID here, so a code and name that belong to another seller still pass this
            ' method.
            If IsNothing(.SellerCode) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Vendedor> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Vendedor> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' The trimmed-length test rejects a seller code made only of spaces.
                If .SellerCode.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Vendedor> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Vendedor> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The seller name is the last of the three seller fields and follows the same
            ' missing-then-blank pattern.
            If IsNothing(.SellerName) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Vendedor> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Vendedor> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .SellerName.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Vendedor> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Vendedor> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The zone identifier must have a value and be at least 1, the same shape as the
            ' seller and customer identifiers.
            If IsNothing(.ZoneID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Zona> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Zona> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A zone of 0 is treated as invalid, matching the lower bound used for every
                ' identifier in this method.
                If .ZoneID < 1 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Zona> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Zona> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The zone name only needs to be non-blank; it is not matched against ZoneID.
            If IsNothing(.ZoneName) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Zona> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Zona> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .ZoneName.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Zona> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Zona> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If


            ' TaxID is tested like text (trimmed and length-checked) rather than range-checked
            ' like the numeric identifiers. Any non-blank value passes, including "0".
            If IsNothing(.TaxID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <IVA> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A whitespace-only TaxID is reported as blank with the "(vazio)" message.
                If .TaxID.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <IVA> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <IVA> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The tax code needs to be present and non-blank; its content is not checked.
            If IsNothing(.TaxCode) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de IVA> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .TaxCode.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de IVA> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de IVA> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The tax name is the last unconditional VAT field and follows the same
            ' missing-then-blank rule.
            If IsNothing(.TaxName) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de IVA> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .TaxName.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de IVA> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de IVA> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' This condition reads _vatType.Taxa from the form, not from the header. When it is 0,
            ' the three exemption fields below become mandatory. For any other rate they are
            ' skipped entirely and may be Nothing or blank. The outcome therefore depends on
            ' _vatType having been loaded for the header's VAT before this method runs; a stale
            ' _vatType would demand or skip the exemption fields wrongly.
            If _vatType.Taxa = 0 Then
                ' With a zero rate, the exemption identifier must have a value and be at least 1,
                ' so 0 cannot stand for "no exemption" here.
                If IsNothing(.TaxExemptionID) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Isenção de IVA> é obrigatório!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Isenção de IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    ' Exemption identifiers below 1 are rejected with the "não é válido" message,
                    ' distinct from the missing case above.
                    If .TaxExemptionID < 1 Then
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Isenção de IVA> não é válido!")
                        Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Isenção de IVA> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If

                ' With a zero rate, the exemption code must also be present and non-blank; it is
                ' not compared with TaxExemptionID.
                If IsNothing(.TaxExemptionCode) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Isenção de IVA> é obrigatório!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Isenção de IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    ' Whitespace-only exemption codes fail here after the Nothing test has ruled
                    ' out a null string.
                    If .TaxExemptionCode.Trim.Length = 0 Then
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Isenção de IVA> é obrigatório (vazio)!")
                        Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Isenção de IVA> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If

                ' The exemption description is the last check inside the zero-rate branch; after
                ' it, control rejoins the checks that apply to every record.
                If IsNothing(.TaxExemptionDescription) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Descrição de Isenção de IVA> é obrigatório!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Descrição de Isenção de IVA> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    ' A blank exemption description is reported with the "(vazio)" suffix like the
                    ' other text fields.
                    If .TaxExemptionDescription.Trim.Length = 0 Then
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Descrição de Isenção de IVA> é obrigatório (vazio)!")
                        Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Descrição de Isenção de IVA> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            End If

            ' The customer identifier must have a value and be at least 1.
            If IsNothing(.CustomerID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' A customer of 0 or below is rejected, consistent with the seller, zone and
                ' exemption identifiers.
                If .CustomerID < 1 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Cliente> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Cliente> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The customer code needs to be present and non-blank; it is not matched against
            ' CustomerID.
            If IsNothing(.CustomerCode) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerCode.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The customer name follows the same missing-then-blank rule.
            If IsNothing(.CustomerName) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerName.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Nome de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Nome de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The customer address must be present and contain at least one non-space character;
            ' no format is enforced.
            If IsNothing(.CustomerAddress) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Morada de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Morada de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerAddress.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Morada de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Morada de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The customer city is non-blank only; any text passes.
            If IsNothing(.CustomerCity) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Cidade de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Cidade de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerCity.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Cidade de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Cidade de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The postal code only needs to be non-blank. No length or pattern is enforced, so any
            ' text with a non-space character is accepted.
            If IsNothing(.CustomerPostalCode) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código Postal de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código Postal de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerPostalCode.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código Postal de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código Postal de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' CustomerRegion is reported under the label "Localidade de Cliente", which differs
            ' from the property name, so the message text, not the property name, is what appears
            ' in the log for this field.
            If IsNothing(.CustomerRegion) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Localidade de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Localidade de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerRegion.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Localidade de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Localidade de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The country identifier is tested as text (present and non-blank) rather than
            ' range-checked like the numeric identifiers.
            If IsNothing(.CustomerCountryID) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <País de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <País de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerCountryID.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <País de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <País de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The country code goes through three nested tests: missing, blank, then wrong length.
            ' Each has its own message.
            If IsNothing(.CustomerCountryCode) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de País de Cliente> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de País de Cliente> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CustomerCountryCode.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de País de Cliente> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de País de Cliente> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    ' The trimmed length must be exactly 2. "PT" passes and " PT " passes after
                    ' trimming, while "PRT" (length 3) and "P" (length 1) fail. Only the length is
                    ' tested, so any two characters, such as "12", are accepted.
                    If Not .CustomerCountryCode.Trim.Length = 2 Then
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Código de País de Cliente> não é válido!")
                        Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Código de País de Cliente> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            End If

            ' The count checks start here. Each count must have a value and must not be negative.
            ' Unlike the identifiers, 0 is valid, so a record with no documents of a kind passes.
            If IsNothing(.DownPaymentInvoiceCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' The lower bound here is 0, not 1, unlike the identifier checks; a count of 0
                ' passes and only negative counts are rejected.
                If .DownPaymentInvoiceCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Same non-negative rule for the second total count.
            If IsNothing(.DownPaymentCreditNoteCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Same rule for the invoice total count; its N and A parts are validated further down
            ' before the sum check.
            If IsNothing(.InvoiceCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Same rule for the credit-note total count.
            If IsNothing(.CreditNoteCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Same rule for the payment total count, the last of the five totals.
            If IsNothing(.PaymentCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The N counts start here. These, and the A counts after them, are validated before
            ' the sum checks, so those additions only ever combine present, non-negative parts.
            If IsNothing(.DownPaymentInvoiceNCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento N> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento N> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentInvoiceNCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento N> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento N> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The N part for down-payment credit notes has the same non-negative rule.
            If IsNothing(.DownPaymentCreditNoteNCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento N> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento N> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteNCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento N> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento N> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The N part for invoices has the same rule.
            If IsNothing(.InvoiceNCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas N> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas N> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceNCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas N> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas N> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The N part for credit notes has the same rule.
            If IsNothing(.CreditNoteNCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito N> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito N> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteNCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito N> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito N> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The N part for payments is the last of the N counts.
            If IsNothing(.PaymentNCount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos N> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos N> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentNCount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos N> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos N> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The A counts start here, with the same rule: present and at least 0.
            If IsNothing(.DownPaymentInvoiceACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento A> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento A> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentInvoiceACount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento A> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento A> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The A part for down-payment credit notes has the same rule.
            If IsNothing(.DownPaymentCreditNoteACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento A> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento A> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteACount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento A> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento A> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The A part for invoices has the same rule.
            If IsNothing(.InvoiceACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas A> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas A> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceACount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas A> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas A> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The A part for credit notes has the same rule.
            If IsNothing(.CreditNoteACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito A> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito A> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteACount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito A> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito A> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The A part for payments is the last of the individual counts; the cross-checks
            ' follow.
            If IsNothing(.PaymentACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos A> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos A> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentACount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Pagamentos A> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Pagamentos A> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Each total count must equal its N count plus its A count. For example, a
            ' DownPaymentInvoiceCount of 5 with N 3 and A 2 passes, but with N 3 and A 1 the sum
            ' is 4 and validation fails. Because every part was already checked as non-negative, a
            ' passing record also has each part no larger than its total.
            If .DownPaymentInvoiceCount <> (.DownPaymentInvoiceNCount + .DownPaymentInvoiceACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas de Adiantamento (N+A)> não está correto!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas de Adiantamento (N+A)> não está correto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Same sum rule for down-payment credit notes: for example, 0 = 0 + 0 passes, and 2
            ' with N 0 and A 0 fails.
            If .DownPaymentCreditNoteCount <> (.DownPaymentCreditNoteNCount + .DownPaymentCreditNoteACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito de Adiantamento (N+A)> não está correto!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito de Adiantamento (N+A)> não está correto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Same sum rule for invoices; this is the third of five parallel checks.
            If .InvoiceCount <> (.InvoiceNCount + .InvoiceACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Faturas (N+A)> não está correto!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Faturas (N+A)> não está coreto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Same sum rule for credit notes.
            If .CreditNoteCount <> (.CreditNoteNCount + .CreditNoteACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Notas de Crédito (N+A)> não está correto!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Notas de Crédito (N+A)> não está correto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Same sum rule for payments, the last count cross-check before the money checks
            ' begin.
            If .PaymentCount <> (.PaymentNCount + .PaymentACount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Número de Payment (N+A)> não está correto!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Número de Payment (N+A)> não está coreto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The money checks start here, in three groups: tax amounts, then amounts, then
            ' totals. Each value must be present and not negative, and 0 is accepted for all of
            ' them.
            If IsNothing(.DownPaymentInvoiceTaxAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Faturas de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Faturas de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                ' Only negative values fail; a tax of 0 passes, as it would for a zero-rate
                ' record.
                If .DownPaymentInvoiceTaxAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Faturas de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Faturas de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The tax amount for down-payment credit notes has the same present and non-negative
            ' rule.
            If IsNothing(.DownPaymentCreditNoteTaxAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Notas de Crédito de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Notas de Crédito de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteTaxAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Notas de Crédito de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Notas de Crédito de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The invoice tax amount has the same rule.
            If IsNothing(.InvoiceTaxAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Faturas> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Faturas> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceTaxAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Faturas> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Faturas> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The credit-note tax amount has the same rule.
            If IsNothing(.CreditNoteTaxAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Notas de Crédito> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Notas de Crédito> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteTaxAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Notas de Crédito> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Notas de Crédito> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The payment tax amount is the last tax value checked individually.
            If IsNothing(.PaymentTaxAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Pagamentos> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Pagamentos> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentTaxAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA de Pagamentos> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA de Pagamentos> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The amount group starts here, with the same present and non-negative rule as the tax
            ' values.
            If IsNothing(.DownPaymentInvoiceAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Faturas de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Faturas de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentInvoiceAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Faturas de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Faturas de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The down-payment credit-note amount has the same rule.
            If IsNothing(.DownPaymentCreditNoteAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Notas de Crédito de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Notas de Crédito de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Notas de Crédito de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Notas de Crédito de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The invoice amount has the same rule.
            If IsNothing(.InvoiceAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Faturas> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Faturas> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Faturas> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Faturas> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The credit-note amount has the same rule.
            If IsNothing(.CreditNoteAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Notas de Crédito> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Notas de Crédito> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Notas de Crédito> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Notas de Crédito> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The payment amount is the last of the amounts.
            If IsNothing(.PaymentAmount) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Pagamentos> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Pagamentos> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentAmount < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de Pagamentos> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de Pagamentos> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The total group starts here, with the same rule. All fifteen money values are known
            ' to be present before the ordering checks below compare them.
            If IsNothing(.DownPaymentInvoiceTotal) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Faturas de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Faturas de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentInvoiceTotal < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Faturas de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Faturas de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The down-payment credit-note total has the same rule.
            If IsNothing(.DownPaymentCreditNoteTotal) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Notas de Crédito de Adiantamento> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Notas de Crédito de Adiantamento> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .DownPaymentCreditNoteTotal < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Notas de Crédito de Adiantamento> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Notas de Crédito de Adiantamento> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The invoice total has the same rule.
            If IsNothing(.InvoiceTotal) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Faturas> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Faturas> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .InvoiceTotal < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Faturas> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Faturas> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The credit-note total has the same rule.
            If IsNothing(.CreditNoteTotal) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Notas de Crédito> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Notas de Crédito> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreditNoteTotal < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Notas de Crédito> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Notas de Crédito> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The payment total is the last individual money check.
            If IsNothing(.PaymentTotal) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Pagamentos> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Pagamentos> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .PaymentTotal < 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Total de Pagamentos> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Total de Pagamentos> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' For each document kind, the ordering tax ≤ amount ≤ total is enforced in two steps.
            ' For example, tax 23, amount 100 and total 123 pass, while tax 23 with amount 20
            ' fails here. Equality passes at both steps, so 0, 0, 0 is accepted. Only the ordering
            ' is tested: the total is not required to equal amount plus tax.
            If .DownPaymentInvoiceTaxAmount > .DownPaymentInvoiceAmount Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA das Faturas de Adiantamento> não pode ser superior ao campo <Valor das Faturas de Adiantamento>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA das Faturas de Adiantamento> não pode ser superior ao campo <Valor das Faturas de Adiantamento>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' This is the second step for down-payment invoices. An amount of 100 with a total of
            ' 90 fails, while a total of 100 or 123 passes.
            If .DownPaymentInvoiceAmount > .DownPaymentInvoiceTotal Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor das Faturas de Adiantamento> não pode ser superior ao campo <Total das Faturas de Adiantamento>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor das Faturas de Adiantamento> não pode ser superior ao campo <Total das Faturas de Adiantamento>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Down-payment credit notes use the same two-step ordering, starting with tax against
            ' amount.
            If .DownPaymentCreditNoteTaxAmount > .DownPaymentCreditNoteAmount Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA das Notas de Crédito de Adiantamento> não pode ser superior ao campo <Valor das Notas de Crédito de Adiantamento>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA das Notas de Crédito de Adiantamento> não pode ser superior ao campo <Valor das Notas de Crédito de Adiantamento>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' For down-payment credit notes, the amount must not exceed the total.
            If .DownPaymentCreditNoteAmount > .DownPaymentCreditNoteTotal Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor das Notas de Crédito de Adiantamento> não pode ser superior ao campo <Total das Notas de Crédito de Adiantamento>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor das Notas de Crédito de Adiantamento> não pode ser superior ao campo <Total das Notas de Crédito de Adiantamento>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Invoices use the same ordering: the tax must not exceed the amount.
            If .InvoiceTaxAmount > .InvoiceAmount Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA das Faturas> não pode ser superior ao campo <Valor das Faturas>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA das Faturas> não pode ser superior ao campo <Valor das Faturas>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' For invoices, the amount must not exceed the total.
            If .InvoiceAmount > .InvoiceTotal Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor das Faturas> não pode ser superior ao campo <Total das Faturas>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor das Faturas> não pode ser superior ao campo <Total das Faturas>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Credit notes use the same ordering: the tax must not exceed the amount.
            If .CreditNoteTaxAmount > .CreditNoteAmount Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA das Notas de Crédito> não pode ser superior ao campo <Valor das Notas de Crédito>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA das Notas de Crédito> não pode ser superior ao campo <Valor das Notas de Crédito>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' For credit notes, the amount must not exceed the total.
            If .CreditNoteAmount > .CreditNoteTotal Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor das Notas de Crédito> não pode ser superior ao campo <Total das Notas de Crédito>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor das Notas de Crédito> não pode ser superior ao campo <Total das Notas de Crédito>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Payments use the same ordering: the tax must not exceed the amount.
            If .PaymentTaxAmount > .PaymentAmount Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor de IVA dos Pagamentos> não pode ser superior ao campo <Valor dos Pagamentos>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor de IVA dos Pagamentos> não pode ser superior ao campo <Valor dos Pagamentos>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' For payments, the amount must not exceed the total. This is the last money rule.
            If .PaymentAmount > .PaymentTotal Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Valor dos Pagamentos> não pode ser superior ao campo <Total dos Pagamentos>!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Valor dos Pagamentos> não pode ser superior ao campo <Total dos Pagamentos>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Status has three ordered tests: missing, blank, then the allowed values.
            If IsNothing(.Status) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Estado> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Estado> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .Status.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Estado> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Estado> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Status is compared without trimming, unlike the blank test above, so only
                ' exactly "N" or "A" passes. " N" gets past the blank test but fails here. Or
                ' evaluates both comparisons, which is fine because Status is already known not to
                ' be Nothing.
                If Not (.Status = "N" Or .Status = "A") Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Estado> não é válido!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Estado> não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' IsActive only needs a value. True and False both pass, so an inactive record is not
            ' rejected by this method.
            If IsNothing(.IsActive) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Ativo> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Ativo> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' IsDeleted likewise only needs a value, and either flag value passes.
            If IsNothing(.IsDeleted) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Apagado> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Apagado> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' CreatedAt needs a value, and no range is enforced. Unlike BeginDate and EndDate, it
            ' is not compared with any other date.
            If IsNothing(.CreatedAt) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Criado Em> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Criado Em> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' CreatedBy must be present and non-blank. This is the last rule; passing it leads
            ' straight to the True result.
            If IsNothing(.CreatedBy) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Criado Por> é obrigatório!")
                Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Criado Por> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If .CreatedBy.Trim.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O campo <Criado Por> é obrigatório (vazio)!")
                    Global.BrirobexComponents.MessageBox.Show("Erro: O campo <Criado Por> é obrigatório (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

        End With

        ' This line is reached only when no check above returned early. True means every rule
        ' passed and no log line or message box was produced during this call.
        Return True

    End Function

End Class
