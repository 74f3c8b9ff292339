// Stand-in for the Portuguese tax authority's (AT) web services, which cannot be had here: the
// series service (registarSerie, consultarSeries) and the transport-document service
// (envioDocumentoTransporte). It answers the SOAP requests the ERP sends, on plain HTTP at
// 127.0.0.1, working the answers out from the requests: it checks the fields, keeps the series and
// documents registered while it runs, and derives each series' validation code and each
// document's AT code from what was sent.
//
//   dotnet AtServices.dll <port> [<keyPfx> [<keyPassword>]]   serve (default port 8701)
//   dotnet AtServices.dll make-certs <dir> <password>          write a key pair to try it with
//
// With a key (.pfx) it also opens the WS-Security token: the Nonce must decrypt with that key and
// give the AES key of Password and Created, and Created must be within 5 minutes of now. Without
// one it only requires the token's four fields. make-certs writes ChaveCifraPublicaAT2025.cer (the
// public key the client encrypts with), AtServices.pfx (its private key, for this program) and
// Cliente.pfx (a client certificate), the .pfx files protected by <password>.
using System.Collections.Concurrent;
using System.Net;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Xml.Linq;

namespace AtServicesStandIn;

public static class Program
{
    private const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
    private const string SeriesNs = "http://at.gov.pt/";
    private const string TransportNs = "https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/";

    private static RSA _privateKey;
    private static readonly object Lock = new();
    // Registered series by "nif|serie|tipoDoc|classeDoc"; documents by "nif|DocumentNumber".
    private static readonly Dictionary<string, Series> SeriesByKey = new();
    private static readonly ConcurrentDictionary<string, TransportDoc> Documents = new();

    public static int Main(string[] args)
    {
        if (args.Length > 0 && args[0] == "make-certs")
        {
            if (args.Length < 3) { Console.Error.WriteLine("usage: make-certs <dir> <password>"); return 2; }
            MakeCerts(args[1], args[2]);
            return 0;
        }

        int port = args.Length > 0 ? int.Parse(args[0]) : 8701;
        if (args.Length > 1)
        {
            using var key = X509CertificateLoader.LoadPkcs12FromFile(args[1], args.Length > 2 ? args[2] : null, X509KeyStorageFlags.Exportable);
            _privateKey = key.GetRSAPrivateKey();
        }

        var listener = new HttpListener();
        // Only plain HTTP is served here and no client certificate is asked for, whereas the AT
        // endpoints need HTTPS with the caller's certificate.
        listener.Prefixes.Add($"http://127.0.0.1:{port}/");
        listener.Start();
        Console.WriteLine($"listening on 127.0.0.1:{port}");

        while (true)
        {
            var context = listener.GetContext();
            try { Handle(context); }
            catch (Exception ex) { Console.Error.WriteLine(ex); try { context.Response.Abort(); } catch { } }
        }
    }

    private static void Handle(HttpListenerContext context)
    {
        string requestText;
        using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
            requestText = reader.ReadToEnd();

        XElement body, security;
        try
        {
            var envelope = XDocument.Parse(requestText).Root;
            body = envelope.Elements().FirstOrDefault(e => e.Name.LocalName == "Body")?.Elements().FirstOrDefault();
            security = envelope.Elements().FirstOrDefault(e => e.Name.LocalName == "Header")?
                .Elements().FirstOrDefault(e => e.Name.LocalName == "Security");
        }
        catch (Exception ex)
        {
            Reply(context, 400, Fault("Client", "Pedido inválido: " + ex.Message));
            return;
        }
        if (body == null) { Reply(context, 400, Fault("Client", "Pedido sem corpo SOAP.")); return; }

        string authError = CheckToken(security, out string username);
        if (authError != null) { Reply(context, 500, Fault("Client", authError)); return; }
        string nif = username.Split('/')[0];

        XElement answer = body.Name.LocalName switch
        {
            "registarSerie" => RegistarSerie(body, nif, username),
            "consultarSeries" => ConsultarSeries(body, nif),
            "envioDocumentoTransporteRequestElem" => EnvioDocumentoTransporte(body, nif),
            _ => null
        };
        if (answer == null) { Reply(context, 500, Fault("Client", $"Operação desconhecida: {body.Name.LocalName}")); return; }
        Reply(context, 200, new XElement(XName.Get("Envelope", SoapNs), new XAttribute(XNamespace.Xmlns + "S", SoapNs),
            new XElement(XName.Get("Body", SoapNs), answer)));
        Console.WriteLine($"{body.Name.LocalName} from {username}");
    }

    // ---- WS-Security UsernameToken -------------------------------------------------------------

    private static string CheckToken(XElement security, out string username)
    {
        username = null;
        var token = security?.Elements().FirstOrDefault(e => e.Name.LocalName == "UsernameToken");
        if (token == null) return "Falta o cabeçalho de segurança (wss:Security/UsernameToken).";
        string Field(string name) => token.Elements().FirstOrDefault(e => e.Name.LocalName == name)?.Value;
        username = Field("Username");
        string password = Field("Password"), nonce = Field("Nonce"), created = Field("Created");
        if (string.IsNullOrWhiteSpace(username) || string.IsNullOrEmpty(password) || string.IsNullOrEmpty(nonce) || string.IsNullOrEmpty(created))
            return "Autenticação inválida: faltam Username, Password, Nonce ou Created.";
        if (_privateKey == null) return null;

        try
        {
            byte[] key = _privateKey.Decrypt(Convert.FromBase64String(nonce), RSAEncryptionPadding.Pkcs1);
            using var aes = Aes.Create();
            aes.Key = key;
            string Decrypt(string b64) => Encoding.UTF8.GetString(aes.DecryptEcb(Convert.FromBase64String(b64), PaddingMode.PKCS7));
            // Any non-empty password is accepted, and the Username is never checked against an
            // account, unlike the AT services, which reject wrong credentials.
            if (Decrypt(password).Length == 0) return "Autenticação inválida: palavra-passe vazia.";
            var when = DateTime.Parse(Decrypt(created), null, System.Globalization.DateTimeStyles.AdjustToUniversal);
            if (Math.Abs((DateTime.UtcNow - when).TotalMinutes) > 5)
                return "Autenticação inválida: o campo Created está fora do intervalo permitido.";
        }
        catch (Exception ex)
        {
            return "Autenticação inválida: não foi possível decifrar as credenciais (" + ex.Message + ").";
        }
        return null;
    }

    // ---- Series ----------------------------------------------------------------------------------

    private sealed record Series(string Nif, string Serie, string TipoSerie, string ClasseDoc, string TipoDoc, long NumInicialSeq,
        DateTime DataInicio, string CodValidacao, DateTime DataRegisto, string Estado, string NifComunicou);

    private static readonly Dictionary<string, string[]> TiposPorClasse = new()
    {
        ["SI"] = new[] { "FT", "FS", "FR", "ND", "NC" },
        ["MG"] = new[] { "GR", "GT", "GA", "GC", "GD" },
        ["WD"] = new[] { "CM", "CC", "FC", "FO", "NE", "OU", "OR", "PF" },
        ["PY"] = new[] { "RC", "RG" },
    };

    private static XElement RegistarSerie(XElement request, string nif, string username)
    {
        string F(string name) => Child(request, name);
        string serie = F("serie"), tipoSerie = F("tipoSerie"), classeDoc = F("classeDoc"), tipoDoc = F("tipoDoc");

        string error = null; int code = 0;
        if (string.IsNullOrEmpty(serie) || serie.Length > 35 || !serie.All(c => char.IsAsciiLetterOrDigit(c) || c == '_' || c == '-'))
            (code, error) = (4001, "O campo serie é obrigatório e só pode ter letras, algarismos, '_' e '-' (até 35 caracteres).");
        else if (tipoSerie is not ("N" or "F" or "R"))
            (code, error) = (4002, "O campo tipoSerie tem que ser N, F ou R.");
        else if (classeDoc == null || !TiposPorClasse.TryGetValue(classeDoc, out var tipos))
            (code, error) = (4003, "O campo classeDoc tem que ser SI, MG, WD ou PY.");
        else if (!tipos.Contains(tipoDoc))
            (code, error) = (4004, $"O tipo de documento {tipoDoc} não pertence à classe {classeDoc}.");
        else if (!long.TryParse(F("numInicialSeq"), out long inicio) || inicio < 1)
            (code, error) = (4005, "O campo numInicialSeq tem que ser um número superior a zero.");
        else if (!DateTime.TryParse(F("dataInicioPrevUtiliz"), out DateTime dataInicio) || dataInicio.Date < DateTime.Today || dataInicio.Date > DateTime.Today.AddYears(1))
            (code, error) = (4006, "O campo dataInicioPrevUtiliz tem que estar entre hoje e um ano depois.");
        else if (string.IsNullOrWhiteSpace(F("numCertSWFatur")))
            (code, error) = (4007, "O campo numCertSWFatur é obrigatório.");
        else if (F("meioProcessamento") is not ("PI" or "PF"))
            (code, error) = (4008, "O campo meioProcessamento tem que ser PI ou PF.");
        else
        {
            string key = $"{nif}|{serie}|{tipoDoc}|{classeDoc}";
            lock (Lock)
            {
                if (SeriesByKey.ContainsKey(key))
                    (code, error) = (4009, $"A série {serie} já está registada para o tipo de documento {tipoDoc}.");
                else
                {
                    var s = new Series(nif, serie, tipoSerie, classeDoc, tipoDoc, inicio, dataInicio.Date,
                        ValidationCode(key), DateTime.Now, "A", username);
                    SeriesByKey[key] = s;
                    return SeriesAnswer("registarSerie", 2001, "Série registada com sucesso.", new[] { s });
                }
            }
        }
        return SeriesAnswer("registarSerie", code, error, Array.Empty<Series>());
    }

    private static XElement ConsultarSeries(XElement request, string nif)
    {
        string F(string name) => Child(request, name);
        DateTime? De(string name) => DateTime.TryParse(F(name), out var d) ? d.Date : null;
        DateTime? de = De("dataRegistoDe"), ate = De("dataRegistoAte");
        List<Series> found;
        lock (Lock)
        {
            found = SeriesByKey.Values.Where(s => s.Nif == nif
                && Matches(F("serie"), s.Serie) && Matches(F("tipoSerie"), s.TipoSerie) && Matches(F("classeDoc"), s.ClasseDoc)
                && Matches(F("tipoDoc"), s.TipoDoc) && Matches(F("codValidacaoSerie"), s.CodValidacao) && Matches(F("estado"), s.Estado)
                && (de == null || s.DataRegisto.Date >= de) && (ate == null || s.DataRegisto.Date <= ate)).ToList();
        }
        return SeriesAnswer("consultarSeries", 2002, $"Consulta efetuada com sucesso ({found.Count} série(s)).", found);
    }

    private static bool Matches(string criterion, string value) => string.IsNullOrEmpty(criterion) || criterion == value;

    // At least 8 characters from letters and digits that cannot be confused (no 0/O, 1/I), taken
    // from a hash of who registered which series for which document type.
    private static string ValidationCode(string key)
    {
        const string alphabet = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789";
        byte[] hash = SHA256.HashData(Encoding.UTF8.GetBytes(key));
        // The code depends on the key alone, so the same NIF, series, type and class get the same
        // code on every run, even after a restart, while the AT issues its own codes.
        return new string(hash.Take(8).Select(b => alphabet[b % alphabet.Length]).ToArray());
    }

    private static XElement SeriesAnswer(string operation, int code, string message, IEnumerable<Series> series)
    {
        XNamespace ns = SeriesNs;
        return new XElement(ns + (operation + "Response"), new XAttribute(XNamespace.Xmlns + "ns2", SeriesNs),
            new XElement(operation + "Resp",
                series.Select(s => new XElement("infoSerie",
                    new XElement("serie", s.Serie),
                    new XElement("tipoSerie", s.TipoSerie),
                    new XElement("classeDoc", s.ClasseDoc),
                    new XElement("tipoDoc", s.TipoDoc),
                    new XElement("numInicialSeq", s.NumInicialSeq),
                    new XElement("dataInicioPrevUtiliz", s.DataInicio.ToString("yyyy-MM-dd")),
                    new XElement("codValidacaoSerie", s.CodValidacao),
                    new XElement("dataRegisto", s.DataRegisto.ToString("yyyy-MM-ddTHH:mm:ss")),
                    new XElement("estado", s.Estado),
                    new XElement("nifComunicou", s.NifComunicou))),
                new XElement("infoResultOper",
                    new XElement("codResultOper", code),
                    new XElement("msgResultOper", message))));
    }

    // ---- Transport documents ---------------------------------------------------------------------

    private sealed record TransportDoc(string AtDocCodeId, string Status);

    private static XElement EnvioDocumentoTransporte(XElement request, string nif)
    {
        string F(string name) => Child(request, name);
        string taxId = F("TaxRegistrationNumber"), number = F("DocumentNumber"), status = F("MovementStatus");
        string atDocCodeId = null;

        string error = null; int code = 0;
        if (string.IsNullOrEmpty(taxId) || taxId.Length != 9 || !taxId.All(char.IsAsciiDigit))
            (code, error) = (-1, "O campo TaxRegistrationNumber tem que ter 9 algarismos.");
        else if (taxId != nif)
            (code, error) = (-2, $"O NIF do documento ({taxId}) não é o do utilizador autenticado ({nif}).");
        else if (string.IsNullOrWhiteSpace(number))
            (code, error) = (-3, "O campo DocumentNumber é obrigatório.");
        else if (status is not ("N" or "T" or "A"))
            (code, error) = (-4, "O campo MovementStatus tem que ser N, T ou A.");
        else if (F("MovementType") is not ("GR" or "GT" or "GA" or "GC" or "GD"))
            (code, error) = (-5, "O campo MovementType tem que ser GR, GT, GA, GC ou GD.");
        else if (!DateTime.TryParse(F("MovementDate"), out _) || !DateTime.TryParse(F("MovementStartTime"), out _))
            (code, error) = (-6, "Os campos MovementDate e MovementStartTime são obrigatórios.");
        else if (string.IsNullOrEmpty(F("CustomerTaxID") ?? F("SupplierTaxID")))
            (code, error) = (-7, "Falta o NIF do cliente (CustomerTaxID) ou do fornecedor (SupplierTaxID).");
        else if (request.Elements("AddressFrom").Count() != 1 || request.Elements("AddressTo").Count() != 1)
            (code, error) = (-8, "Os campos AddressFrom e AddressTo são obrigatórios.");
        else if (status != "A" && !request.Elements("Line").Any())
            (code, error) = (-9, "O documento não tem linhas.");
        else
        {
            string key = $"{nif}|{number}";
            var existing = Documents.GetValueOrDefault(key);
            if (existing != null && existing.Status != "A" && status != "A")
                (code, error) = (-10, $"O documento {number} já foi comunicado com o código {existing.AtDocCodeId}.");
            else
            {
                atDocCodeId = existing?.AtDocCodeId ?? DocCode(key);
                Documents[key] = new TransportDoc(atDocCodeId, status);
            }
        }

        XNamespace ns = TransportNs;
        return new XElement(ns + "envioDocumentoTransporteResponseElem", new XAttribute(XNamespace.Xmlns + "ns2", TransportNs),
            new XElement("ResponseStatus",
                new XElement("ReturnCode", code),
                new XElement("ReturnMessage", error ?? "OK")),
            new XElement("DocumentNumber", number),
            F("ATCUD") is string atcud ? new XElement("ATCUD", atcud) : null,
            atDocCodeId != null ? new XElement("ATDocCodeID", atDocCodeId) : null);
    }

    // A 9-digit code from a hash of the issuer's NIF and the document number.
    private static string DocCode(string key)
    {
        byte[] hash = SHA256.HashData(Encoding.UTF8.GetBytes(key));
        return (100000000 + BitConverter.ToUInt32(hash, 0) % 900000000).ToString();
    }

    // ---- Helpers ---------------------------------------------------------------------------------

    private static string Child(XElement parent, string name) =>
        parent.Elements().FirstOrDefault(e => e.Name.LocalName == name)?.Value;

    private static XElement Fault(string code, string message) =>
        new(XName.Get("Envelope", SoapNs), new XAttribute(XNamespace.Xmlns + "S", SoapNs),
            new XElement(XName.Get("Body", SoapNs),
                new XElement(XName.Get("Fault", SoapNs),
                    new XElement("faultcode", "S:" + code),
                    new XElement("faultstring", message))));

    private static void Reply(HttpListenerContext context, int status, XElement envelope)
    {
        byte[] bytes = new UTF8Encoding(false).GetBytes("<?xml version=\"1.0\" encoding=\"UTF-8\"?>" + envelope.ToString(SaveOptions.DisableFormatting));
        context.Response.StatusCode = status;
        context.Response.ContentType = "text/xml; charset=utf-8";
        context.Response.ContentLength64 = bytes.Length;
        context.Response.OutputStream.Write(bytes);
        context.Response.Close();
    }

    private static void MakeCerts(string dir, string password)
    {
        Directory.CreateDirectory(dir);
        using (var rsa = RSA.Create(2048))
        {
            var request = new CertificateRequest("CN=AT stand-in", rsa, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
            using var cert = request.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(5));
            File.WriteAllBytes(Path.Combine(dir, "ChaveCifraPublicaAT2025.cer"), cert.Export(X509ContentType.Cert));
            File.WriteAllBytes(Path.Combine(dir, "AtServices.pfx"), cert.Export(X509ContentType.Pkcs12, password));
        }
        using (var rsa = RSA.Create(2048))
        {
            var request = new CertificateRequest("CN=AT client", rsa, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
            using var cert = request.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(5));
            File.WriteAllBytes(Path.Combine(dir, "Cliente.pfx"), cert.Export(X509ContentType.Pkcs12, password));
        }
        Console.WriteLine($"wrote ChaveCifraPublicaAT2025.cer, AtServices.pfx and Cliente.pfx in {dir}");
    }
}
