// Stand-in for the KSeF API v1 (https://ksef.mf.gov.pl/api and its -test and -demo hosts): the
// calls the KSeF download makes (online/Session/AuthorisationChallenge, online/Session/InitToken,
// online/Query/Invoice/Sync, online/Invoice/Get/{ksefReferenceNumber}), written from those callers.
// Files, under /var/lib/renrarex-stubs/ksef/ (made by stubs/setup):
//   invoices/*.xml   FA(2) invoices; each header (KSeF and invoice numbers, amounts), its parties and
//                    its invoicing date are computed from its file, read again on every request.
//   tokens.txt       one firm a line: "<NIP> <KSeF token>".
//   private_key.pem  the RSA key InitToken decrypts with; its public half is what the program reads
//                    as Certificates/env_{prod,test,demo}_publicKey.pem.
// Refusals come in KSeF's {"exception":{...}} JSON with an HTTP status and an exception code.
using System.Collections.Concurrent;
using System.Globalization;
using System.Security.Cryptography;
using System.Text;
using System.Text.Json;
using System.Text.Json.Nodes;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Linq;

/// <summary>
/// Answers the KSeF session, invoice-query and invoice-download calls from state held in process
/// memory and from invoice files on disk, so a restart drops every challenge and session.
/// AuthorisationChallenge stores a random challenge with the caller's NIP and millisecond
/// timestamp. InitToken removes that challenge, RSA-decrypts the token into "token|timestamp",
/// checks the timestamp and checks the NIP and token pair against tokens.txt before it stores a new
/// session token. Query/Invoice/Sync and Invoice/Get look up the SessionToken header in that
/// session map and then read and filter the invoice folder again on every call, skipping and
/// logging files that fail to parse. Sync pages its results by PageOffset times PageSize. The
/// endpoint filter turns the listed parse, format, cryptography and invalid-operation exceptions
/// into the 400 validation error body.
/// </summary>
static class KsefStandIn
{
    public static readonly string[] Hosts = { "ksef.mf.gov.pl", "ksef-test.mf.gov.pl", "ksef-demo.mf.gov.pl" };

    static readonly XNamespace OnlineTypes = "http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001";
    static readonly XNamespace SvcTypes = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001";
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    // Issued challenges (challenge -> NIP and its timestamp in ms) and open sessions (token -> NIP).
    static readonly ConcurrentDictionary<string, (string Nip, long Ms)> Challenges = new();
    static readonly ConcurrentDictionary<string, string> Sessions = new();

    record Invoice(string Path, string KsefNumber, DateTime InvoicingDate, string? SellerNip, string? BuyerNip, object Header);

    public static void Map(RouteGroupBuilder api, string dir)
    {
        var key = new Lazy<RSA>(() =>
        {
            var rsa = RSA.Create();
            rsa.ImportFromPem(File.ReadAllText(Path.Combine(dir, "private_key.pem")));
            return rsa;
        });

        api.AddEndpointFilter(async (context, next) =>
        {
            try
            {
                return await next(context);
            }
            catch (Exception e) when (e is JsonException or XmlException or FormatException or CryptographicException or InvalidOperationException)
            {
                return Error(context.HttpContext, 400, 21405, "Błąd walidacji danych wejściowych. " + e.Message);
            }
        });

        api.MapPost("/online/Session/AuthorisationChallenge", async (HttpContext ctx) =>
        {
            var context = (await JsonNode.ParseAsync(ctx.Request.Body))?["contextIdentifier"];
            var (type, nip) = ((string?)context?["type"], (string?)context?["identifier"]);
            if (string.IsNullOrEmpty(type) || string.IsNullOrEmpty(nip))
                return Error(ctx, 400, 21405, "Błąd walidacji danych wejściowych.");

            var now = DateTimeOffset.FromUnixTimeMilliseconds(DateTimeOffset.UtcNow.ToUnixTimeMilliseconds());
            var challenge = Reference("CR");
            Challenges[challenge] = (nip, now.ToUnixTimeMilliseconds());
            return Results.Json(new { timestamp = Stamp(now), challenge }, statusCode: 201);
        });

        api.MapPost("/online/Session/InitToken", async (HttpContext ctx) =>
        {
            var doc = await XDocument.LoadAsync(ctx.Request.Body, LoadOptions.None, ctx.RequestAborted);
            var challenge = (string?)doc.Descendants(OnlineTypes + "Challenge").FirstOrDefault();
            var nip = (string?)doc.Descendants(SvcTypes + "Identifier").FirstOrDefault();
            var token = (string?)doc.Descendants(OnlineTypes + "Token").FirstOrDefault();
            if (challenge is null || nip is null || token is null)
                return Error(ctx, 400, 21405, "Błąd walidacji danych wejściowych.");
            // A challenge serves one login only.
            if (!Challenges.TryRemove(challenge, out var issued) || issued.Nip != nip)
                return Error(ctx, 400, 21111, "Nieprawidłowe wyzwanie autoryzacyjne.");

            var plain = Encoding.UTF8.GetString(key.Value.Decrypt(Convert.FromBase64String(token), RSAEncryptionPadding.Pkcs1)).Split('|');
            if (plain.Length != 2 || plain[1] != issued.Ms.ToString(Inv))
                return Error(ctx, 400, 21111, "Nieprawidłowe wyzwanie autoryzacyjne.");
            if (!DataFile.Pairs(Path.Combine(dir, "tokens.txt")).Contains((nip, plain[0])))
                return Error(ctx, 401, 21301, "Brak autoryzacji. Nieprawidłowy token.");

            var session = RandomNumberGenerator.GetHexString(64);
            Sessions[session] = nip;
            return Results.Json(new { sessionToken = new { token = session } }, statusCode: 201);
        });

        api.MapPost("/online/Query/Invoice/Sync", async (HttpContext ctx) =>
        {
            if (SessionNip(ctx) is not string nip)
                return Error(ctx, 401, 21301, "Brak autoryzacji.");
            var criteria = (await JsonNode.ParseAsync(ctx.Request.Body))?["queryCriteria"];
            var from = DateTimeOffset.Parse((string?)criteria?["invoicingDateFrom"] ?? "", Inv);
            var to = DateTimeOffset.Parse((string?)criteria?["invoicingDateTo"] ?? "", Inv);
            Func<Invoice, bool>? subject = (string?)criteria?["subjectType"] switch
            {
                "subject1" => i => i.SellerNip == nip,  // issued by the firm
                "subject2" => i => i.BuyerNip == nip,   // received by the firm
                _ => null
            };
            if (subject is null || (string?)criteria?["type"] != "range"
                || !int.TryParse(ctx.Request.Query["PageSize"], out var size) || size is < 1 or > 100
                || !int.TryParse(ctx.Request.Query["PageOffset"], out var offset) || offset < 0)
                return Error(ctx, 400, 21405, "Błąd walidacji danych wejściowych.");

            var found = Invoices(dir)
                .Where(i => subject(i) && i.InvoicingDate >= from && i.InvoicingDate <= to)
                .OrderBy(i => i.InvoicingDate).ThenBy(i => i.KsefNumber)
                .ToList();
            return Results.Json(new { invoiceHeaderList = found.Skip(offset * size).Take(size).Select(i => i.Header) });
        });

        api.MapGet("/online/Invoice/Get/{ksefReferenceNumber}", (HttpContext ctx, string ksefReferenceNumber) =>
        {
            if (SessionNip(ctx) is not string nip)
                return Error(ctx, 401, 21301, "Brak autoryzacji.");
            // Only a party of the invoice gets it.
            var invoice = Invoices(dir).FirstOrDefault(i => i.KsefNumber == ksefReferenceNumber && (i.SellerNip == nip || i.BuyerNip == nip));
            return invoice is null
                ? Error(ctx, 400, 21164, "Faktura o podanym identyfikatorze nie istnieje.")
                : Results.File(invoice.Path, "application/octet-stream");
        });
    }

    static string? SessionNip(HttpContext ctx) =>
        Sessions.TryGetValue(ctx.Request.Headers["SessionToken"].ToString(), out var nip) ? nip : null;

    static IEnumerable<Invoice> Invoices(string dir)
    {
        foreach (var path in Directory.EnumerateFiles(Path.Combine(dir, "invoices"), "*.xml"))
        {
            Invoice? invoice = null;
            try
            {
                invoice = ReadInvoice(path);
            }
            catch (Exception e)
            {
                Console.WriteLine($"KSeF stand-in: skipped {path}: {e.Message}");
            }
            if (invoice is not null)
                yield return invoice;
        }
    }

    // The header KSeF would give the invoice. The KSeF number is "<seller NIP>-<P_1 date>-<12 hex
    // digits of the file's SHA-256>-<2 more>"; the invoicing date is P_1.
    static Invoice ReadInvoice(string path)
    {
        var bytes = File.ReadAllBytes(path);
        var root = XDocument.Load(new MemoryStream(bytes)).Root!;
        var fa = root.Name.Namespace;
        var seller = root.Element(fa + "Podmiot1")?.Element(fa + "DaneIdentyfikacyjne");
        var buyer = root.Element(fa + "Podmiot2")?.Element(fa + "DaneIdentyfikacyjne");
        var invoice = root.Element(fa + "Fa")!;
        string? Value(XElement? parent, string name) => parent?.Element(fa + name)?.Value;
        string Sum(string pattern) => invoice.Elements()
            .Where(e => Regex.IsMatch(e.Name.LocalName, pattern))
            .Sum(e => decimal.Parse(e.Value, Inv))
            .ToString("0.00", Inv);

        var sellerNip = Value(seller, "NIP");
        var buyerNip = Value(buyer, "NIP");
        var date = DateTime.ParseExact(Value(invoice, "P_1")!, "yyyy-MM-dd", Inv, DateTimeStyles.AdjustToUniversal | DateTimeStyles.AssumeUniversal);
        var hash = SHA256.HashData(bytes);
        var ksefNumber = $"{sellerNip}-{date:yyyyMMdd}-{Convert.ToHexString(hash, 0, 6)}-{Convert.ToHexString(hash, 6, 1)}";
        return new Invoice(path, ksefNumber, date, sellerNip, buyerNip, new
        {
            invoiceReferenceNumber = Value(invoice, "P_2"),
            ksefReferenceNumber = ksefNumber,
            net = Sum("^P_13_"),
            vat = Sum(@"^P_14_\d$"),
            gross = Value(invoice, "P_15")
        });
    }

    static IResult Error(HttpContext ctx, int status, int code, string description) => Results.Json(new
    {
        exception = new
        {
            serviceCtx = "srvTEMFA",
            serviceCode = Reference("EX"),
            serviceName = string.Join('.', ctx.Request.Path.Value!.Split('/', StringSplitOptions.RemoveEmptyEntries).Skip(1).Take(3)).ToLowerInvariant(),
            timestamp = Stamp(DateTimeOffset.UtcNow),
            referenceNumber = Reference("EX"),
            exceptionDetailList = new[] { new { exceptionCode = code, exceptionDescription = description } }
        }
    }, statusCode: status);

    static string Stamp(DateTimeOffset time) => time.UtcDateTime.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'", Inv);

    static string Reference(string kind) =>
        $"{DateTime.UtcNow:yyyyMMdd}-{kind}-{RandomNumberGenerator.GetHexString(10)}-{RandomNumberGenerator.GetHexString(10)}-{RandomNumberGenerator.GetHexString(2)}";
}
