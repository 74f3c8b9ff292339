' Sends a transport document to a remote SOAP service and reads back its reply.
' DocumentosTransporte is the client: its constructor builds the endpoint address, keeps a
' SecurityHeader holding the user's credentials and attaches a client certificate.
' envioDocumentoTransporte then serializes a StockMovement, with its addresses and Lines, into the
' request body. Before every call the header is rebuilt: the password and a UTC timestamp are
' encrypted under a fresh random key, and that key travels RSA-encrypted in the nonce. The reply
' is deserialized into a StockMovementResponse with its ResponseStatus entries, and the other
' classes only carry data for the XML serializer.
Imports System.Security.Cryptography.X509Certificates

Namespace At


#Region "Classe DocumentosTransporte"
''' <summary>
''' SOAP client whose request body and header are written by the framework's XML serializer; the
''' binding attribute ties it to the service's SOAP binding name and namespace.
''' </summary>
<System.Web.Services.WebServiceBinding(Name:="documentosTransporteSOAP", [Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class DocumentosTransporte
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Shared with each call: the SoapHeader attribute on envioDocumentoTransporte names the
    ''' SecurityHeader property, so whatever this field holds when Invoke runs is written as the
    ''' request's Security header.
    ''' </summary>
    Private securityHeaderField As SecurityHeader
    ''' <summary>
    ''' Port text read once at construction and used only to build Url.
    ''' </summary>
    Private Porta As String

    ''' <summary>
    ''' Public so the SOAP runtime can find the header by name; replacing it with a header built by
    ''' the parameterless constructor leaves the credentials empty.
    ''' </summary>
    Public Property SecurityHeader() As SecurityHeader
        Get
            Return Me.securityHeaderField
        End Get
        Set(ByVal value As SecurityHeader)
            Me.securityHeaderField = value
        End Set
    End Property

#Region "New"
    Public Sub New(ByVal AtUsername As String,
                   ByVal AtPassword As String,
                   ByVal Certificado As Security.Cryptography.X509Certificates.X509Certificate)

        ' The port comes from a shared helper and is read once, so a later change is not seen by
        ' this instance.
        Porta = Funcoes_Partilhadas.Verifica_Server_AT()

        ' The address is the configured server text, a colon, the port and the fixed service path,
        ' so the setting must hold scheme and host with no port or trailing slash of its own.
        Me.Url = My.Settings.AT_DocumentosTransporteServer & ":" & Porta & "/sgdtws/documentosTransporte"

        ' Only stores the plain credentials; the encrypted token fields stay empty until
        ' BuildCredentials fills them.
        securityHeaderField = New SecurityHeader(AtUsername, AtPassword)

        ' The certificate is offered during the TLS handshake for client authentication,
        ' separately from the username token in the SOAP header.
        Me.ClientCertificates.Add(Certificado)

    End Sub
#End Region

#Region "envioDocumentoTransporte"
    ''' <summary>
    ''' Bare parameter style makes the StockMovement itself the body element, with no operation
    ''' wrapper around it; Literal use writes it as the XML attributes on the data classes describe.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("SecurityHeader"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function envioDocumentoTransporte(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> ByVal envioDocumentoTransporteRequestElem As StockMovement) As <System.Xml.Serialization.XmlElementAttribute("envioDocumentoTransporteResponseElem", [Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> StockMovementResponse
        ' Rebuilt on every call so each request carries a new random key, nonce and timestamp;
        ' without this, Invoke would resend the previous call's values, or empty token fields on
        ' the first call.
        securityHeaderField.BuildCredentials()
        ' Invoke serializes the argument, posts it with the header and certificate, and returns
        ' the deserialized out values; a SOAP fault surfaces here as an exception instead of a
        ' result.
        Dim results() As Object = Me.Invoke("envioDocumentoTransporte", New Object() {envioDocumentoTransporteRequestElem})
        ' The operation's single return value is at index 0.
        Return CType(results(0), StockMovementResponse)
    End Function

#End Region

End Class
#End Region

#Region "Class StockMovement"

''' <summary>
''' Request body. Every property except the two XmlIgnore ones becomes an unqualified child element;
''' reference-typed properties left Nothing are omitted, while Date and Decimal ones are always
''' written.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class StockMovement

    Private taxRegistrationNumberField As String

    Private companyNameField As String

    Private companyAddressField As AddressStructurePT

    Private documentNumberField As String

    Private aTCUDField As String

    Private aTDocCodeIDField As String

    Private movementStatusField As MovementStatus

    Private movementDateField As Date

    Private movementTypeField As MovementType

    Private itemField As String

    Private itemElementNameField As ItemChoiceType

    Private customerAddressField As AddressStructurePT

    Private customerNameField As String

    Private addressToField As AddressStructurePT

    Private addressFromField As AddressStructurePT

    Private movementEndTimeField As Date

    Private movementEndTimeFieldSpecified As Boolean

    Private movementStartTimeField As Date

    Private vehicleIDField As String

    Private lineField() As Line

    ''' <summary>
    ''' Held as a String but mapped to xs:integer in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> Public Property TaxRegistrationNumber() As String
        Get
            Return Me.taxRegistrationNumberField
        End Get
        Set(ByVal value As String)
            Me.taxRegistrationNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set(ByVal value As String)
            Me.companyNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property CompanyAddress() As AddressStructurePT
        Get
            Return Me.companyAddressField
        End Get
        Set(ByVal value As AddressStructurePT)
            Me.companyAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property DocumentNumber() As String
        Get
            Return Me.documentNumberField
        End Get
        Set(ByVal value As String)
            Me.documentNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ATCUD() As String
        Get
            Return Me.aTCUDField
        End Get
        Set(ByVal value As String)
            Me.aTCUDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ATDocCodeID() As String
        Get
            Return Me.aTDocCodeIDField
        End Get
        Set(ByVal value As String)
            Me.aTDocCodeIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property MovementStatus() As MovementStatus
        Get
            Return Me.movementStatusField
        End Get
        Set(ByVal value As MovementStatus)
            Me.movementStatusField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType date writes only the calendar part, so any time of day in the value is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")> Public Property MovementDate() As Date
        Get
            Return Me.movementDateField
        End Get
        Set(ByVal value As Date)
            Me.movementDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property MovementType() As MovementType
        Get
            Return Me.movementTypeField
        End Get
        Set(ByVal value As MovementType)
            Me.movementTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' One property with two possible element names: the serializer reads ItemElementName to choose
    ''' whether the text goes out as CustomerTaxID or SupplierTaxID, so both properties must be set
    ''' together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CustomerTaxID", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
     System.Xml.Serialization.XmlElementAttribute("SupplierTaxID", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified), System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set(ByVal value As String)
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' Not serialized itself; it only selects the element name used for Item.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ItemElementName() As ItemChoiceType
        Get
            Return Me.itemElementNameField
        End Get
        Set(ByVal value As ItemChoiceType)
            Me.itemElementNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property CustomerAddress() As AddressStructurePT
        Get
            Return Me.customerAddressField
        End Get
        Set(ByVal value As AddressStructurePT)
            Me.customerAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property CustomerName() As String
        Get
            Return Me.customerNameField
        End Get
        Set(ByVal value As String)
            Me.customerNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property AddressTo() As AddressStructurePT
        Get
            Return Me.addressToField
        End Get
        Set(ByVal value As AddressStructurePT)
            Me.addressToField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property AddressFrom() As AddressStructurePT
        Get
            Return Me.addressFromField
        End Get
        Set(ByVal value As AddressStructurePT)
            Me.addressFromField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a full dateTime, but only when MovementEndTimeSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property MovementEndTime() As Date
        Get
            Return Me.movementEndTimeField
        End Get
        Set(ByVal value As Date)
            Me.movementEndTimeField = value
        End Set
    End Property

    ''' <summary>
    ''' Serializer naming convention: while this stays False, its default, MovementEndTime is left
    ''' out entirely, whatever it holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property MovementEndTimeSpecified() As Boolean
        Get
            Return Me.movementEndTimeFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.movementEndTimeFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Has no Specified companion, so it is always written; if never set it goes out as the minimum
    ''' Date value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property MovementStartTime() As Date
        Get
            Return Me.movementStartTimeField
        End Get
        Set(ByVal value As Date)
            Me.movementStartTimeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property VehicleID() As String
        Get
            Return Me.vehicleIDField
        End Get
        Set(ByVal value As String)
            Me.vehicleIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Each array item becomes a sibling Line element with no wrapper; Nothing or an empty array
    ''' produces no Line elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Line", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property Line() As Line()
        Get
            Return Me.lineField
        End Get
        Set(ByVal value As Line())
            Me.lineField = value
        End Set
    End Property
End Class

#End Region

#Region "Class AddressStructurePT"

''' <summary>
''' Address block reused for the company, customer, origin and destination properties of
''' StockMovement.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class AddressStructurePT

    Private addressdetailField As String

    Private cityField As String

    Private postalCodeField As String

    ''' <summary>
    ''' Starts as PT, so callers set Country only for addresses elsewhere; assigning Nothing drops
    ''' the element.
    ''' </summary>
    Private countryField As String = "PT"


    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property Addressdetail() As String
        Get
            Return Me.addressdetailField
        End Get
        Set(ByVal value As String)
            Me.addressdetailField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
        End Set
    End Property
End Class

#End Region

#Region "Class ResponseStatus"

''' <summary>
''' One status entry of the reply; ReturnCode is kept as text although mapped to xs:integer, so
''' compare it as a string or parse it first.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class ResponseStatus

    Private returnCodeField As String

    Private returnMessageField As String

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer")> Public Property ReturnCode() As String
        Get
            Return Me.returnCodeField
        End Get
        Set(ByVal value As String)
            Me.returnCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ReturnMessage() As String
        Get
            Return Me.returnMessageField
        End Get
        Set(ByVal value As String)
            Me.returnMessageField = value
        End Set
    End Property
End Class

#End Region

#Region "Class StockMovementResponse"

''' <summary>
''' Reply to envioDocumentoTransporte, filled by the serializer from the response body element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class StockMovementResponse

    Private responseStatusField() As ResponseStatus

    Private documentNumberField As String

    Private aTCUDField As String

    Private aTDocCodeIDField As String

    ''' <summary>
    ''' Repeated ResponseStatus elements map straight into the array; check for Nothing before
    ''' indexing it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ResponseStatus", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ResponseStatus() As ResponseStatus()
        Get
            Return Me.responseStatusField
        End Get
        Set(ByVal value() As ResponseStatus)
            Me.responseStatusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property DocumentNumber() As String
        Get
            Return Me.documentNumberField
        End Get
        Set(ByVal value As String)
            Me.documentNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ATCUD() As String
        Get
            Return Me.aTCUDField
        End Get
        Set(ByVal value As String)
            Me.aTCUDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ATDocCodeID() As String
        Get
            Return Me.aTDocCodeIDField
        End Get
        Set(ByVal value As String)
            Me.aTDocCodeIDField = value
        End Set
    End Property

End Class

#End Region

#Region "Class OrderReferences"
''' <summary>
''' Reference to an originating order, repeated under each Line.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class OrderReferences

    Private originatingONField As String

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property OriginatingON() As String
        Get
            Return Me.originatingONField
        End Get
        Set(ByVal value As String)
            Me.originatingONField = value
        End Set
    End Property
End Class

#End Region

#Region "Class Line"

''' <summary>
''' One goods line of the movement.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")> Public Class Line

    Private orderReferencesField() As OrderReferences

    Private productDescriptionField As String

    Private quantityField As Decimal

    Private unitOfMeasureField As String

    Private unitPriceField As Decimal

    ''' <summary>
    ''' Written as flat repeated OrderReferences elements; Nothing writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("OrderReferences", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property OrderReferences() As OrderReferences()
        Get
            Return Me.orderReferencesField
        End Get
        Set(ByVal value() As OrderReferences)
            Me.orderReferencesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property ProductDescription() As String
        Get
            Return Me.productDescriptionField
        End Get
        Set(ByVal value As String)
            Me.productDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal fields are always written, so an unset quantity or price goes out as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property UnitOfMeasure() As String
        Get
            Return Me.unitOfMeasureField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasureField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Property UnitPrice() As Decimal
        Get
            Return Me.unitPriceField
        End Get
        Set(ByVal value As Decimal)
            Me.unitPriceField = value
        End Set
    End Property
End Class

#End Region

#Region "Delegate SOAP do envio"

''' <summary>
''' Carries the outcome of an asynchronous envioDocumentoTransporte call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
        System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class envioDocumentoTransporteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in this assembly creates it, passing the raw result array along with
    ''' any error, the cancellation flag and the caller's state.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As StockMovementResponse
        Get
            ' Throws instead of returning when the call failed or was cancelled, so reading Result
            ' is where an asynchronous failure surfaces.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), StockMovementResponse)
        End Get
    End Property
End Class

#End Region

#Region "SOAP Header"

''' <summary>
''' Serialized as the Security header element in that namespace; IsNullable False means it is never
''' emitted as a nil element.
''' </summary>
<System.Xml.Serialization.XmlRootAttribute("Security", [Namespace]:="http://schemas.xmlsoap.org/ws/2002/12/secext", IsNullable:=False)> _
Public Class SecurityHeader
    Inherits System.Web.Services.Protocols.SoapHeader

    Private usernameTokenField As UsernameToken
    ''' <summary>
    ''' Plain credentials kept for the object's lifetime and encrypted again on each
    ''' BuildCredentials call.
    ''' </summary>
    Private atUsernameField As String
    Private atPasswordField As String
    ''' <summary>
    ''' Certificate file beside the executable whose public key encrypts the nonce; it is read on
    ''' every BuildCredentials call, so a missing file makes each send fail.
    ''' </summary>
    Private strChavePublica As String = System.Windows.Forms.Application.StartupPath & "\ChaveCifraPublicaAT2025.cer"

#Region "New"
    ''' <summary>
    ''' Parameterless form needed by the serializer; it leaves the credentials Nothing, which
    ''' BuildCredentials then encrypts as empty text.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.UsernameToken = New UsernameToken
    End Sub

    Public Sub New(ByVal AtUsername As String, ByVal AtPassword As String)
        MyBase.New()
        Me.UsernameToken = New UsernameToken
        atUsernameField = AtUsername
        atPasswordField = AtPassword
    End Sub
#End Region

#Region "Funções"

    Public Property UsernameToken() As UsernameToken
        Get
            Return Me.usernameTokenField
        End Get
        Set(value As UsernameToken)
            Me.usernameTokenField = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the UsernameToken for one request. It draws a 16-byte random key, encrypts the
    ''' password and the current UTC time with it, and RSA-encrypts the key itself into Nonce. A
    ''' receiver holding the certificate's private key can therefore recover the key and then the
    ''' other two fields, and all three values change on every call.
    ''' </summary>
    Public Sub BuildCredentials()

        With Me.UsernameToken
            ' Indexes 0 to 15 give 16 bytes: a 128-bit key that also fills the 16-byte IV.
            Dim toBeEncrypted(0 To 15) As Byte

            ' A new key per call; the same bytes become the symmetric key here and the RSA
            ' plaintext for Nonce below.
            Using rng As New Security.Cryptography.RNGCryptoServiceProvider
                rng.GetBytes(toBeEncrypted)
            End Using

            ' Username goes out as given, unencrypted.
            .Username = atUsernameField

            'password
            Using aes As Security.Cryptography.SymmetricAlgorithm = Security.Cryptography.SymmetricAlgorithm.Create()
                ' SymmetricAlgorithm.Create returns the platform's default symmetric algorithm;
                ' the 16 random bytes become both its key and its IV.
                aes.Key = toBeEncrypted
                aes.IV = toBeEncrypted
                ' In ECB mode the IV is not used, and equal 16-byte blocks of input give equal
                ' output blocks.
                aes.Mode = Security.Cryptography.CipherMode.ECB

                ' The writer must be disposed before the stream is read: closing it closes the
                ' CryptoStream, which flushes the final padded block, and ToArray still works on
                ' the closed MemoryStream.
                Using memoryStream As New IO.MemoryStream
                    Using cryptoStream As New Security.Cryptography.CryptoStream(memoryStream, aes.CreateEncryptor(aes.Key, aes.IV), Security.Cryptography.CryptoStreamMode.Write)
                        Using writer As New IO.StreamWriter(cryptoStream)
                            ' Written as UTF-8 without a byte-order mark and padded to whole
                            ' 16-byte blocks: a 10-byte password gives 16 encrypted bytes and 24
                            ' Base64 characters, and an empty or Nothing password still yields one
                            ' full padding block.
                            writer.Write(atPasswordField)
                        End Using
                    End Using
                    ' Read only after the inner Usings have ended; reading earlier would miss the
                    ' last block.
                    .Password = Convert.ToBase64String(memoryStream.ToArray)
                End Using


                ' Second stream with a fresh encryptor but the same key, so one nonce serves both
                ' encrypted fields.
                Using memoryStream As New IO.MemoryStream
                    Using cryptoStream As New Security.Cryptography.CryptoStream(memoryStream, aes.CreateEncryptor(aes.Key, aes.IV), Security.Cryptography.CryptoStreamMode.Write)
                        Using writer As New IO.StreamWriter(cryptoStream)
                            ' The sortable format gives 19 characters, and the Z makes 20 bytes,
                            ' which pad to 32 encrypted bytes and 44 Base64 characters; the time
                            ' is taken in UTC, so the Z suffix holds.
                            writer.Write(Date.UtcNow.ToString("s") & "Z")
                        End Using
                    End Using
                    .Created = Convert.ToBase64String(memoryStream.ToArray)
                End Using
            End Using

            'nonce
            Using rsaCryptoServiceProvider As New System.Security.Cryptography.RSACryptoServiceProvider
                ' Loads the certificate from strChavePublica, exports only its public RSA
                ' parameters as XML and imports them into a fresh provider; a missing or
                ' unreadable file throws here, after Password and Created have already been
                ' replaced.
                rsaCryptoServiceProvider.FromXmlString((New System.Security.Cryptography.X509Certificates.X509Certificate2(strChavePublica)).PublicKey.Key.ToXmlString(False))
                ' False selects PKCS#1 v1.5 padding rather than OAEP; the encrypted key is as long
                ' as the RSA modulus in bytes before Base64 encoding.
                .Nonce = Convert.ToBase64String(rsaCryptoServiceProvider.Encrypt(toBeEncrypted, False))
            End Using

        End With

    End Sub

#End Region
End Class
''' <summary>
''' Plain holder for the four token values, serialized as a child of the Security header;
''' BuildCredentials sets Username as plain text and the other three as Base64 text.
''' </summary>
Public Class UsernameToken

    Private usernameField As String

    Private passwordField As String

    Private nonceField As String

    Private createdField As String

    Public Property Username() As String
        Get
            Return Me.usernameField
        End Get
        Set(value As String)
            Me.usernameField = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set(value As String)
            Me.passwordField = value
        End Set
    End Property

    Public Property Nonce() As String
        Get
            Return Me.nonceField
        End Get
        Set(value As String)
            Me.nonceField = value
        End Set
    End Property

    Public Property Created() As String
        Get
            Return Me.createdField
        End Get
        Set(value As String)
            Me.createdField = value
        End Set
    End Property
End Class
#End Region

End Namespace
