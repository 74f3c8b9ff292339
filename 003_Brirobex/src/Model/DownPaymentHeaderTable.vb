' Maps one row of the DownPaymentHeader table onto an entity built on AbstractEntity, and gathers
' the lookups and aggregate queries that describe that header's related records. TableMetaSetup
' registers the table name, both keys and the maximum text and decimal sizes used by the base
' class. The functions for currency, seller, zone, construction, tax, exemption, customer and
' country each turn a stored foreign key into a loaded table entity through ModelContext, but only
' once this header has an id, has been loaded from the database and is not flagged deleted. The
' remaining functions run scalar SQL through ModelContext.ExecuteScalar against DownPaymentBody
' rows whose HeaderID equals this header's id, filtering on a Type code, a one-letter Status and
' the issued, active and deleted flags. The counters and sums declared as properties have
' like-named Get functions, but nothing in this class copies a computed value into its property,
' so that step is left to callers.
Namespace Model
''' <summary>
''' Depends on members inherited from AbstractEntity, among them ModelContext, EntityId,
''' EntityLastDatabaseLoad, EntityIsDeleted and the Table metadata members, none of which are
''' declared here; all database access goes through that shared ModelContext.
''' </summary>
Public Class DownPaymentHeaderTable
    Inherits AbstractEntity

    ''' <summary>
    ''' Backing field for ID, kept private so the protected setter below is its only writer.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Anyone can read the id, but only this class or a subclass can assign it, so outside code
    ''' cannot repoint the entity at another row; TableMetaSetup names ID as the primary key and
    ''' marks the key as automatic.
    ''' </summary>
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    ''' <summary>
    ''' Registered as the second key in TableMetaSetup; GetNextCode computes the next free value as
    ''' one more than the highest Code already in the table.
    ''' </summary>
    Public Property Code As Integer
    Public Property Name As String
    Public Property Description As String
    ''' <summary>
    ''' BeginDate and EndDate are plain stored values; GetBeginDate and GetEndDate compute the
    ''' earliest and latest IssueDate among this header's body rows, falling back to the database
    ''' server's current date when there are no rows.
    ''' </summary>
    Public Property BeginDate As Date
    Public Property EndDate As Date
    ''' <summary>
    ''' Foreign key read by GetCurrency; Nothing or an all-whitespace value makes that lookup return
    ''' an empty entity. CurrencyName beside it is a stored copy that GetCurrency does not touch.
    ''' </summary>
    Public Property CurrencyID As String
    Public Property CurrencyName As String
    ''' <summary>
    ''' Foreign key read by GetSeller; zero or a negative number means no seller, so GetSeller
    ''' returns an empty entity. SellerCode and SellerName are stored copies with their own length
    ''' limits.
    ''' </summary>
    Public Property SellerID As Integer
    Public Property SellerCode As String
    Public Property SellerName As String
    ''' <summary>
    ''' Foreign key read by GetZone, with the same rule as SellerID: values of zero or below select
    ''' the empty zone entity.
    ''' </summary>
    Public Property ZoneID As Integer
    Public Property ZoneName As String
    ''' <summary>
    ''' Nullable, unlike SellerID and ZoneID, so Nothing can stand for no construction;
    ''' GetConstruction treats Nothing and values of zero or below the same way.
    ''' </summary>
    Public Property ConstructionID As Nullable(Of Long)
    Public Property ConstructionCode As String
    Public Property ConstructionName As String
    ''' <summary>
    ''' String key read by GetTax; like CurrencyID, Nothing or a value that trims to nothing gives
    ''' the empty tax entity. TableMetaSetup limits it to 3 characters.
    ''' </summary>
    Public Property TaxID As String
    Public Property TaxCode As String
    Public Property TaxName As String
    ''' <summary>
    ''' Nullable key read by GetTaxExemption; Nothing and values of zero or below both select the
    ''' empty exemption entity.
    ''' </summary>
    Public Property TaxExemptionID As Nullable(Of Long)
    Public Property TaxExemptionCode As String
    Public Property TaxExemptionDescription As String
    ''' <summary>
    ''' Long key read by GetCustomer; zero or below gives the empty customer entity. The customer
    ''' name and address columns that follow are stored copies that GetCustomer does not refresh.
    ''' </summary>
    Public Property CustomerID As Long
    Public Property CustomerCode As String
    Public Property CustomerName As String
    Public Property CustomerAddress As String
    Public Property CustomerCity As String
    Public Property CustomerPostalCode As String
    Public Property CustomerRegion As String
    ''' <summary>
    ''' String key read by GetCustomerCountry and allowed up to 30 characters, while
    ''' CustomerCountryCode below is capped at 2; a blank value gives the empty country entity.
    ''' </summary>
    Public Property CustomerCountryID As String
    Public Property CustomerCountryCode As String
    ''' <summary>
    ''' Each counter mirrors a Get...Count function below: the plain counters match the functions
    ''' that accept any Status, the N variants only Status "N" and the A variants only Status "A".
    ''' The functions return Integer while these hold Short, whose maximum is 32767.
    ''' </summary>
    Public Property DownPaymentInvoiceCount As Short = 0
    Public Property DownPaymentCreditNoteCount As Short = 0
    Public Property InvoiceCount As Short = 0
    Public Property CreditNoteCount As Short = 0
    Public Property PaymentCount As Short = 0
    Public Property DownPaymentInvoiceNCount As Short = 0
    Public Property DownPaymentCreditNoteNCount As Short = 0
    Public Property InvoiceNCount As Short = 0
    Public Property CreditNoteNCount As Short = 0
    Public Property PaymentNCount As Short = 0
    Public Property DownPaymentInvoiceACount As Short = 0
    Public Property DownPaymentCreditNoteACount As Short = 0
    Public Property InvoiceACount As Short = 0
    Public Property CreditNoteACount As Short = 0
    Public Property PaymentACount As Short = 0
    ''' <summary>
    ''' Tax amount, amount and total sums mirror Get functions that add up only rows with Status
    ''' "N"; each defaults to 0, so a header whose sums were never assigned reads as zero rather
    ''' than Nothing.
    ''' </summary>
    Public Property DownPaymentInvoiceTaxAmount As Decimal = 0
    Public Property DownPaymentCreditNoteTaxAmount As Decimal = 0
    Public Property InvoiceTaxAmount As Decimal = 0
    Public Property CreditNoteTaxAmount As Decimal = 0
    Public Property PaymentTaxAmount As Decimal = 0
    Public Property DownPaymentInvoiceAmount As Decimal = 0
    Public Property DownPaymentCreditNoteAmount As Decimal = 0
    Public Property InvoiceAmount As Decimal = 0
    Public Property CreditNoteAmount As Decimal = 0
    Public Property PaymentAmount As Decimal = 0
    Public Property DownPaymentInvoiceTotal As Decimal = 0
    Public Property DownPaymentCreditNoteTotal As Decimal = 0
    Public Property InvoiceTotal As Decimal = 0
    Public Property CreditNoteTotal As Decimal = 0
    Public Property PaymentTotal As Decimal = 0
    ''' <summary>
    ''' Free text limited to 3072 characters by TableMetaSetup.
    ''' </summary>
    Public Property Comments As String
    ''' <summary>
    ''' Defaults to "N" for a new instance, and TableMetaSetup limits the column to a single
    ''' character.
    ''' </summary>
    Public Property Status As String = "N"
    ''' <summary>
    ''' New instances start active and not deleted; these header flags are separate from the base
    ''' class's EntityIsDeleted, which is what the lookup guards test.
    ''' </summary>
    Public Property IsActive As Boolean = True
    Public Property IsDeleted As Boolean = False
    ''' <summary>
    ''' Now is evaluated once per instance when it is constructed, using the local clock of the
    ''' machine running this code.
    ''' </summary>
    Public Property CreatedAt As Date = Now
    Public Property CreatedBy As String
    ''' <summary>
    ''' The update and delete stamps are nullable so a row that was never updated or deleted can
    ''' carry no date at all.
    ''' </summary>
    Public Property UpdatedAt As Nullable(Of DateTime)
    Public Property UpdatedBy As String
    Public Property DeletedAt As Nullable(Of DateTime)
    Public Property DeletedBy As String

    ''' <summary>
    ''' Passes the context and both optional key values straight to AbstractEntity; leaving them out
    ''' builds an entity with no key, which is how the Get functions create their empty related
    ''' entities.
    ''' </summary>
    Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    ''' <summary>
    ''' Overrides the base class hook that supplies table metadata: the SQL table name, the primary
    ''' key column, the second key, whether the key is automatic, and the size limits for text and
    ''' decimal columns.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()

        ' Also read by GetNextCode to build its FROM clause, so changing the name here changes
        ' which table that query scans.
        TableName = "DownPaymentHeader"
        TableKey = "ID"
        ' Code is registered as the second key alongside ID.
        TableKey2 = "Code"
        ' Flags ID as an automatic key, which is consistent with ID having no public setter.
        TableIsKeyAuto = True

        ' Each entry pairs a column name with its maximum character count; for example CurrencyID
        ' allows 3 characters, CustomerName 100 and the audit user columns 32. String properties
        ' with no entry, such as ZoneID's neighbours that are numeric, are simply not registered.
        TableFieldTextSizes.Add("Name", 100)
        TableFieldTextSizes.Add("Description", 255)
        TableFieldTextSizes.Add("CurrencyID", 3)
        TableFieldTextSizes.Add("CurrencyName", 20)
        TableFieldTextSizes.Add("SellerCode", 3)
        TableFieldTextSizes.Add("SellerName", 50)
        TableFieldTextSizes.Add("ZoneName", 50)
        TableFieldTextSizes.Add("ConstructionCode", 20)
        TableFieldTextSizes.Add("ConstructionName", 50)
        TableFieldTextSizes.Add("TaxID", 3)
        TableFieldTextSizes.Add("TaxCode", 3)
        TableFieldTextSizes.Add("TaxName", 30)
        TableFieldTextSizes.Add("TaxExemptionCode", 4)
        TableFieldTextSizes.Add("TaxExemptionDescription", 150)
        TableFieldTextSizes.Add("CustomerCode", 10)
        TableFieldTextSizes.Add("CustomerName", 100)
        TableFieldTextSizes.Add("CustomerAddress", 150)
        TableFieldTextSizes.Add("CustomerCity", 100)
        TableFieldTextSizes.Add("CustomerPostalCode", 15)
        TableFieldTextSizes.Add("CustomerRegion", 100)
        TableFieldTextSizes.Add("CustomerCountryID", 30)
        TableFieldTextSizes.Add("CustomerCountryCode", 2)
        TableFieldTextSizes.Add("Comments", 3072)
        TableFieldTextSizes.Add("Status", 1)
        TableFieldTextSizes.Add("CreatedBy", 32)
        TableFieldTextSizes.Add("UpdatedBy", 32)
        TableFieldTextSizes.Add("DeletedBy", 32)

        ' Decimal columns are registered with a size value in the same dictionary style; all
        ' fifteen header sum properties appear, each with the same value, alongside further names
        ' that have no property on this class.
        TableFieldDecimalSizes.Add("TaxPercentage", 18.2D)
        TableFieldDecimalSizes.Add("TaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("PendingTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("Amount", 18.3D)
        TableFieldDecimalSizes.Add("PendingAmount", 18.3D)
        TableFieldDecimalSizes.Add("Total", 18.3D)
        TableFieldDecimalSizes.Add("PendingTotal", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentInvoiceTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentCreditNoteTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("InvoiceTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("CreditNoteTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("PaymentTaxAmount", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentInvoiceAmount", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentCreditNoteAmount", 18.3D)
        TableFieldDecimalSizes.Add("InvoiceAmount", 18.3D)
        TableFieldDecimalSizes.Add("CreditNoteAmount", 18.3D)
        TableFieldDecimalSizes.Add("PaymentAmount", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentInvoiceTotal", 18.3D)
        TableFieldDecimalSizes.Add("DownPaymentCreditNoteTotal", 18.3D)
        TableFieldDecimalSizes.Add("InvoiceTotal", 18.3D)
        TableFieldDecimalSizes.Add("CreditNoteTotal", 18.3D)
        TableFieldDecimalSizes.Add("PaymentTotal", 18.3D)

    End Sub

#Region "Relationships"

    ''' <summary>Gets this document's currency.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.TipoMoedaTable">currency</see> or null if not found.</returns>
    Public Function GetCurrency() As TipoMoedaTable

        ' Starts from an empty, initialised currency entity; every early exit below returns this
        ' object rather than Nothing, so a missing currency and a lookup that was never attempted
        ' look alike.
        Dim table As New TipoMoedaTable(ModelContext)
        table.Init()

        ' The header needs an id, a recorded database load and no deleted flag before its foreign
        ' key is trusted; failing any of these returns the empty entity. Or does not
        ' short-circuit, so all three tests are evaluated on every call.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' Nothing or a blank CurrencyID means no currency: for example "   " trims to length 0 and
        ' returns the empty entity. The IsNothing test must come first because Trim on Nothing
        ' would throw.
        If (IsNothing(CurrencyID)) Then
            Return table
        ElseIf (CurrencyID.Trim().Length <= 0) Then
            Return table
        End If

        ' Replaces the empty entity with one keyed by CurrencyID and initialises it before asking
        ' whether that key exists.
        table = New TipoMoedaTable(ModelContext, CurrencyID)
        table.Init()
        ' The code treats -1 as a failed existence check and returns Nothing, and 0 as an absent
        ' row and returns the keyed entity without loading it; any other value falls through to
        ' Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' Refresh loads the row's columns; False is turned into Nothing. Callers therefore meet
        ' four outcomes: Nothing, an empty entity, a keyed but unloaded entity, or a loaded one.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's seller.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.FuncionariosTable">seller</see> or null if not found.</returns>
    Public Function GetSeller() As FuncionariosTable

        ' Same pattern as GetCurrency, starting from an empty seller entity that the guard
        ' branches return.
        Dim table As New FuncionariosTable(ModelContext)
        table.Init()

        ' An unsaved, unloaded or deleted header stops here with the empty seller; all three
        ' conditions are evaluated because Or does not short-circuit.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' SellerID is an Integer, so the test that matters is the range check: SellerID = 0 or -3
        ' both return the empty entity without touching the database.
        If (IsNothing(SellerID)) Then
            Return table
        ElseIf (SellerID <= 0) Then
            Return table
        End If

        ' Builds the seller entity keyed by SellerID and initialises it before the existence
        ' check.
        table = New FuncionariosTable(ModelContext, SellerID)
        table.Init()
        ' -1 gives Nothing, 0 gives the keyed entity unloaded, and anything else continues to
        ' Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh is reported as Nothing, the same result as a failed existence check.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's zone.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.ZonasTable">zone</see> or null if not found.</returns>
    Public Function GetZone() As ZonasTable

        ' Same lookup pattern for the zone; this empty, initialised entity is what the guard
        ' branches return.
        Dim table As New ZonasTable(ModelContext)
        table.Init()

        ' Requires a header that has an id, has been loaded and is not flagged deleted before
        ' ZoneID is used.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' ZoneID of zero or below means no zone; for example a header created with the default 0
        ' and never assigned a zone returns the empty entity.
        If (IsNothing(ZoneID)) Then
            Return table
        ElseIf (ZoneID <= 0) Then
            Return table
        End If

        ' Builds the zone entity keyed by ZoneID and initialises it so IsInDatabase can run.
        table = New ZonasTable(ModelContext, ZoneID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed but unloaded zone, other values lead to Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' Only a successful Refresh returns a zone populated from its row.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's construction.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.ObrasTable">construction</see> or null if not found.</returns>
    Public Function GetConstruction() As ObrasTable

        ' Same lookup pattern for the construction, beginning with an empty, initialised entity.
        Dim table As New ObrasTable(ModelContext)
        table.Init()

        ' An unsaved, unloaded or deleted header returns the empty construction.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' ConstructionID is nullable, so Nothing is a real case here: it returns the empty entity
        ' before the range check, and values such as 0 are caught by the second test.
        If (IsNothing(ConstructionID)) Then
            Return table
        ElseIf (ConstructionID <= 0) Then
            Return table
        End If

        ' The nullable key is passed to the constructor as it stands once the checks above have
        ' ruled out Nothing and non-positive values.
        table = New ObrasTable(ModelContext, ConstructionID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed construction unloaded, other values go on to
        ' Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh yields Nothing.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's tax.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.TiposIvaTable">tax</see> or null if not found.</returns>
    Public Function GetTax() As TiposIvaTable

        ' Same lookup pattern for the tax, starting from an empty, initialised entity.
        Dim table As New TiposIvaTable(ModelContext)
        table.Init()

        ' Requires a header with an id, a recorded database load and no deleted flag.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' TaxID is a string, so both Nothing and a value that trims to nothing, such as "  ",
        ' return the empty entity; the Nothing test must stay first because Trim would fail on
        ' Nothing.
        If (IsNothing(TaxID)) Then
            Return table
        ElseIf (TaxID.Trim().Length <= 0) Then
            Return table
        End If

        ' Builds the tax entity keyed by the untrimmed TaxID; only the emptiness check uses the
        ' trimmed form.
        table = New TiposIvaTable(ModelContext, TaxID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed tax entity without loading, other values go on
        ' to Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh yields Nothing.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's tax exemption.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.IsencoesIvaTable">tax exemption</see> or null if not found.</returns>
    Public Function GetTaxExemption() As IsencoesIvaTable

        ' Same lookup pattern for the tax exemption, starting from an empty, initialised entity.
        Dim table As New IsencoesIvaTable(ModelContext)
        table.Init()

        ' An unsaved, unloaded or deleted header returns the empty exemption.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' TaxExemptionID is nullable: Nothing and values of zero or below both mean no exemption
        ' and return the empty entity.
        If (IsNothing(TaxExemptionID)) Then
            Return table
        ElseIf (TaxExemptionID <= 0) Then
            Return table
        End If

        ' Builds the exemption entity keyed by TaxExemptionID and initialises it before the
        ' existence check.
        table = New IsencoesIvaTable(ModelContext, TaxExemptionID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed exemption unloaded, other values go on to
        ' Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh yields Nothing.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's customer.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.ClientesTable">customer</see> or null if not found.</returns>
    Public Function GetCustomer() As ClientesTable

        ' Same lookup pattern for the customer, starting from an empty, initialised entity.
        Dim table As New ClientesTable(ModelContext)
        table.Init()

        ' An unsaved, unloaded or deleted header returns the empty customer.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' CustomerID is a Long, so the range check decides: zero or below returns the empty
        ' entity.
        If (IsNothing(CustomerID)) Then
            Return table
        ElseIf (CustomerID <= 0) Then
            Return table
        End If

        ' Builds the customer entity keyed by CustomerID; the stored customer name and address
        ' fields on this header are not compared with what gets loaded.
        table = New ClientesTable(ModelContext, CustomerID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed customer unloaded, other values go on to
        ' Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh yields Nothing.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's customer's country.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.PaisesTable">country</see> or null if not found.</returns>
    Public Function GetCustomerCountry() As PaisesTable

        ' Same lookup pattern for the customer's country, starting from an empty, initialised
        ' entity.
        Dim table As New PaisesTable(ModelContext)
        table.Init()

        ' An unsaved, unloaded or deleted header returns the empty country.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return table
        End If

        ' CustomerCountryID is a string: Nothing or whitespace only returns the empty entity, with
        ' the Nothing test first so Trim is never called on Nothing.
        If (IsNothing(CustomerCountryID)) Then
            Return table
        ElseIf (CustomerCountryID.Trim().Length <= 0) Then
            Return table
        End If

        ' Keys the country lookup on CustomerCountryID, not on the two-character
        ' CustomerCountryCode.
        table = New PaisesTable(ModelContext, CustomerCountryID)
        table.Init()
        ' -1 becomes Nothing, 0 returns the keyed country unloaded, other values go on to Refresh.
        Dim result = table.IsInDatabase
        If (result = -1) Then
            Return Nothing
        ElseIf (result = 0) Then
            Return table
        End If

        ' A failed Refresh yields Nothing.
        If (Not table.Refresh) Then
            Return Nothing
        End If

        Return table

    End Function

    ''' <summary>Gets this document's lines.</summary>
    ''' <returns>The found <see cref="Brirobex.Model.DownPaymentBodyTable">lines</see> or null if not found.</returns>
    Public Function GetLines() As Dictionary(Of String, DownPaymentBodyTable)

        ' Unlike the single-entity lookups, an unsaved, unloaded or deleted header returns Nothing
        ' here rather than an empty collection, so callers must test for Nothing before iterating.
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then
            Return Nothing
        End If

        ' The list context is given a blank DownPaymentBodyTable as the template for the rows it
        ' returns.
        Dim context As New EntityContext(Of DownPaymentBodyTable)(ModelContext, New DownPaymentBodyTable(ModelContext))
        ' Ordering entries map a column to a direction: lines are listed by IssueDate and Type,
        ' both ascending.
        Dim restrictions As New Dictionary(Of String, String)
        restrictions.Add("IssueDate", "ASC")
        restrictions.Add("Type", "ASC")

        ' The only filter is HeaderID equal to this header's id; unlike the count and sum queries
        ' below, no Type, Status, IsIssued, IsActive or IsDeleted condition is added, so every
        ' body row for the header is listed.
        Dim filters As New Dictionary(Of String, Object)
        filters.Add("HeaderID", EntityId)

        ' The third argument is passed as Nothing; the result is whatever EntityContext.List
        ' returns, a dictionary keyed by string.
        Return context.List(filters, restrictions, Nothing)

    End Function

    ''' <summary>
    ''' Returns the next free Code across the whole table, not per header, or -1 when the query
    ''' fails or returns something that is not a number.
    ''' </summary>
    Public Function GetNextCode() As Integer

        ' ISNULL turns the MAX over an empty table into 0, so the first code handed out is 1; with
        ' codes 1, 2 and 5 present the result is 6, since gaps are not reused.
        Dim query As String =
            "SELECT ISNULL(MAX(Code), 0) + 1 AS Code " +
            "FROM " + TableName

        ' ExecuteScalar reports success through this flag rather than by throwing, and the failure
        ' detail is then read from ModelContext.LastException.
        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, Nothing, queryLimitedResult)

        ' A failed query is logged and returns -1; a Nothing or non-numeric scalar also returns
        ' -1, a value no real next code can take because the smallest result is 1.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            ' The Object scalar is converted to Integer implicitly on return, which the IsNumeric
            ' test above makes possible.
            Return result
        End If

    End Function

    ''' <summary>Gets this document's begin date.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetBeginDate() As Date

        ' Parameters map a SqlParameter definition to its value; a header without an id binds 0,
        ' so the query still runs with a value for @EntityId.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), IIf(IsNothing(EntityId), 0, EntityId))

        ' MIN(IssueDate) is NULL when no body row matches, and ISNULL substitutes GETDATE, so a
        ' header with no lines reports the database server's current date as its begin date. No
        ' Type, Status or flag filter is applied, so deleted or inactive lines still count.
        Dim query As String =
            "SELECT ISNULL(MIN(IssueDate), GETDATE()) AS BeginDate " +
            "FROM DownPaymentBody " +
            "WHERE HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' Each failure path returns Nothing, which in a Date function becomes Date.MinValue rather
        ' than a null, so a failed lookup reads as that minimum date.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return Nothing
        ElseIf IsNothing(result) Then
            Return Nothing
        ElseIf (Not IsDate(result)) Then
            Return Nothing
        Else
            ' The IsDate test above ensures the scalar can be converted to Date here.
            Return result
        End If

    End Function

    ''' <summary>Gets this document's end date.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetEndDate() As Date

        ' Binds the header id, or 0 when there is none, exactly as GetBeginDate does.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), IIf(IsNothing(EntityId), 0, EntityId))

        ' Takes the latest IssueDate over every body row for the header, with GETDATE as the
        ' fallback when there are none, so for a header without lines GetBeginDate and GetEndDate
        ' both return the server's current date.
        Dim query As String =
            "SELECT ISNULL(MAX(IssueDate), GETDATE()) AS EndDate " +
            "FROM DownPaymentBody " +
            "WHERE HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' As in GetBeginDate, failure returns Nothing, which becomes Date.MinValue; a caller
        ' comparing begin and end dates should expect that value on error.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return Nothing
        ElseIf IsNothing(result) Then
            Return Nothing
        ElseIf (Not IsDate(result)) Then
            Return Nothing
        Else
            ' Reached only when the scalar passed IsDate, so the conversion to Date succeeds.
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceCount() As Integer

        ' Counts body rows with Type "FTA" that are issued, active and not deleted for this
        ' header, whatever their Status. EntityId is bound directly, without the 0 substitute used
        ' by the date queries.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' COUNT yields 0 when nothing matches, so a header with no such rows returns 0 and -1 only
        ' comes from the failure branches below.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentInvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' Same failure handling as GetNextCode: a failed query is logged and gives -1, and a
        ' missing or non-numeric scalar also gives -1.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            ' The numeric scalar is converted implicitly to the Integer return type.
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteCount() As Integer

        ' Counts issued, active, non-deleted rows with Type "NCA" for this header, across all
        ' Status values.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Only the Type value differs from GetDownPaymentInvoiceCount; the column alias has no
        ' effect on the scalar that is returned.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 marks a failed query or an unusable scalar; a real count is never negative, so -1 is
        ' unambiguous here.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceCount() As Integer

        ' Counts issued, active, non-deleted rows with Type "FT", any Status. For example, with
        ' three such "FT" rows for the header plus one "FT" row flagged IsDeleted, the result is
        ' 3.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' COUNT never returns NULL, so an empty match gives 0 directly.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS InvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' Failure handling matches the other counters: log on a failed query, -1 on every failure
        ' path.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteCount() As Integer

        ' Counts issued, active, non-deleted rows with Type "NC", any Status.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' The alias repeats another function's name; only the Type parameter changes the result,
        ' and ExecuteScalar ignores the alias.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' A failed query is logged and returns -1; any other unusable scalar also returns -1.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of payments.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentCount() As Integer

        ' Counts issued, active, non-deleted rows with Type "PC", any Status.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' The filters are combined with AND, so a row must satisfy every condition, including
        ' HeaderID, to be counted.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS PaymentCount " +
            "FROM DownPaymentBody " +
            "WHERE Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 signals failure; 0 is a valid result meaning no matching rows.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment invoices (status N).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceNCount() As Integer

        ' Adds a Status = "N" condition to the "FTA" count. The plain count equals this count plus
        ' the A count only when no other Status values occur; for example 4 "FTA" rows with Status
        ' N, N, A and another value give 4, 2 and 1.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' The Status condition comes first; otherwise the query matches
        ' GetDownPaymentInvoiceCount.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentInvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' Same failure handling: log when the query fails, -1 on every failure path.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment credit notes (status N).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteNCount() As Integer

        ' The "NCA" count restricted to Status "N", with the same issued, active and not-deleted
        ' flags.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' The only differences from GetDownPaymentCreditNoteCount are the Status parameter and its
        ' condition.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of invoices (status N).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceNCount() As Integer

        ' The "FT" count restricted to Status "N". This is the same row set that
        ' GetInvoiceTaxAmount, GetInvoiceAmount and GetInvoiceTotal add up.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' All six parameters are bound by name, so their order in the dictionary does not have to
        ' follow their order in the query text.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS InvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of credit notes (status N).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteNCount() As Integer

        ' The "NC" count restricted to Status "N", matching the rows summed by the credit note
        ' amount functions.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' The alias is reused from the credit note queries; only the bound Type and Status values
        ' decide the count.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of payments (status N).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentNCount() As Integer

        ' The "PC" count restricted to Status "N", matching the rows summed by the payment amount
        ' functions.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' A row is counted only when it belongs to this header and meets every flag and code
        ' condition.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS PaymentCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment invoices (status A).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceACount() As Integer

        ' The "FTA" count restricted to Status "A". None of the sum functions use Status "A", so
        ' rows counted here are left out of every amount and total.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "A")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Identical to the N variant except for the bound Status value.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentInvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of down payment credit notes (status A).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteACount() As Integer

        ' The "NCA" count restricted to Status "A", with the same issued, active and not-deleted
        ' flags.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "A")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Only the bound Status distinguishes this query from GetDownPaymentCreditNoteNCount.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of invoices (status A).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceACount() As Integer

        ' The "FT" count restricted to Status "A". With two "FT" rows at Status N and one at
        ' Status A, GetInvoiceCount gives 3, GetInvoiceNCount 2 and this function 1.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "A")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Only the bound Status differs from GetInvoiceNCount.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS InvoiceCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of credit notes (status A).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteACount() As Integer

        ' The "NC" count restricted to Status "A".
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "A")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Only the bound Status differs from GetCreditNoteNCount.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS DownPaymentCreditNoteCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's count of payments (status A).</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentACount() As Integer

        ' The "PC" count restricted to Status "A".
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "A")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' Only the bound Status differs from GetPaymentNCount.
        Dim query As String =
            "SELECT ISNULL(COUNT(ID), 0) AS PaymentCount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure; a real count is 0 or more.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's tax amount from down payment invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceTaxAmount() As Decimal

        ' Sums TaxAmount over "FTA" rows with Status "N" that are issued, active and not deleted;
        ' rows with Status "A" are excluded, so this covers the same rows as
        ' GetDownPaymentInvoiceNCount rather than GetDownPaymentInvoiceCount.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' SUM over no rows is NULL, and ISNULL turns it into 0, so a header without matching rows
        ' returns 0 instead of reaching the Nothing branch.
        Dim query As String =
            "SELECT ISNULL(SUM(TaxAmount), 0) AS DownPaymentInvoiceTaxAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' The failure value is -1 here as for the counts; a SUM can itself be negative, so the
        ' number alone does not show which one happened.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            ' The numeric scalar is converted implicitly to Decimal on return.
            Return result
        End If

    End Function

    ''' <summary>Gets this document's tax amount from down payment credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteTaxAmount() As Decimal

        ' Sums TaxAmount over "NCA" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(TaxAmount), 0) AS DownPaymentCreditNoteTaxAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' On failure the exception is logged and -1 returned; a Nothing or non-numeric scalar also
        ' gives -1.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's tax amount from invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceTaxAmount() As Decimal

        ' Sums TaxAmount over "FT" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0, so a header with no matching invoice lines reports 0.
        Dim query As String =
            "SELECT ISNULL(SUM(TaxAmount), 0) AS InvoiceTaxAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's tax amount from credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteTaxAmount() As Decimal

        ' Sums TaxAmount over "NC" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(TaxAmount), 0) AS CreditNoteTaxAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's tax amount from payments.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentTaxAmount() As Decimal

        ' Sums TaxAmount over "PC" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(TaxAmount), 0) AS PaymentTaxAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's amount from down payment invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceAmount() As Decimal

        ' Sums the Amount column over "FTA" rows with Status "N" that are issued, active and not
        ' deleted; the filters are the same as in GetDownPaymentInvoiceTaxAmount, only the summed
        ' column differs.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Amount), 0) AS DownPaymentInvoiceAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's amount from down payment credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteAmount() As Decimal

        ' Sums Amount over "NCA" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Amount), 0) AS DownPaymentCreditNoteAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's amount from invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceAmount() As Decimal

        ' Sums Amount over "FT" rows with Status "N" that are issued, active and not deleted. For
        ' example, "FT" rows at Status N with Amount 100.000 and 50.500, plus one at Status A with
        ' 30.000, give 150.500; the Status A row is not added.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Amount), 0) AS InvoiceAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's amount from credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteAmount() As Decimal

        ' Sums Amount over "NC" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Amount), 0) AS CreditNoteAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's amount from payments.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentAmount() As Decimal

        ' Sums Amount over "PC" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Amount), 0) AS PaymentAmount " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's total from down payment invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentInvoiceTotal() As Decimal

        ' Sums the Total column over "FTA" rows with Status "N" that are issued, active and not
        ' deleted; the row set matches the other "FTA" sums, so the three figures always describe
        ' the same lines.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FTA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Total), 0) AS DownPaymentInvoiceTotal " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's total from down payment credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetDownPaymentCreditNoteTotal() As Decimal

        ' Sums Total over "NCA" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NCA")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Total), 0) AS DownPaymentCreditNoteTotal " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's total from invoices.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetInvoiceTotal() As Decimal

        ' Sums Total over "FT" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "FT")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Total), 0) AS InvoiceTotal " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's total from credit notes.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetCreditNoteTotal() As Decimal

        ' Sums Total over "NC" rows with Status "N" that are issued, active and not deleted.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "NC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Total), 0) AS CreditNoteTotal " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function

    ''' <summary>Gets this document's total from payments.</summary>
    ''' <returns>The found result.</returns>
    Public Function GetPaymentTotal() As Decimal

        ' Sums Total over "PC" rows with Status "N" that are issued, active and not deleted; this
        ' is the last of the fifteen sums, which together cover three columns for each of the five
        ' Type codes.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("Status", SqlDbType.Char, 1), "N")
        parameters.Add(New SqlClient.SqlParameter("Type", SqlDbType.VarChar, 3), "PC")
        parameters.Add(New SqlClient.SqlParameter("IsIssued", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsActive", SqlDbType.Bit), True)
        parameters.Add(New SqlClient.SqlParameter("IsDeleted", SqlDbType.Bit), False)
        parameters.Add(New SqlClient.SqlParameter("EntityId", SqlDbType.Int), EntityId)

        ' ISNULL maps an empty sum to 0.
        Dim query As String =
            "SELECT ISNULL(SUM(Total), 0) AS PaymentTotal " +
            "FROM DownPaymentBody " +
            "WHERE Status = @Status " +
            "AND Type = @Type " +
            "AND IsIssued = @IsIssued " +
            "AND IsActive = @IsActive " +
            "AND IsDeleted = @IsDeleted " +
            "AND HeaderID = @EntityId"

        Dim queryLimitedResult As Boolean
        Dim result As Object = ModelContext.ExecuteScalar(query, parameters, queryLimitedResult)

        ' -1 on failure, handled exactly as in the other sums.
        If (Not queryLimitedResult) Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        ElseIf (Not IsNumeric(result)) Then
            Return -1
        Else
            Return result
        End If

    End Function
#End Region

    ''' <summary>
    ''' Returns a shallow copy made by MemberwiseClone: value fields are duplicated and string
    ''' references copied, while any reference-type state, including what AbstractEntity holds, is
    ''' shared between the copy and the original. The copy keeps the same ID, so it still refers to
    ''' the same row.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return MemberwiseClone()
    End Function

End Class
End Namespace
