// Stand-in for SMSAPI's send call as the program makes it: GET https://api.smsapi.pl/sms.do with
// from, to (one number or several, comma-separated), message, format=json and test, and
// "Authorization: Bearer <token>". It answers SMSAPI's JSON, {"count":n,"list":[...]} with one
// entry per recipient, or {"error":code,"message":...} (a bad token: HTTP 401). Files, under
// /var/lib/renrarex-stubs/smsapi/ (made by stubs/setup):
//   tokens.txt      the tokens it accepts, one a line, read again on every request.
//   messages.jsonl  each message it took, one JSON object a line.
using System.Text.Encodings.Web;
using System.Text.Json;

static class SmsApiStandIn
{
    public const string Host = "api.smsapi.pl";
    static readonly JsonSerializerOptions Readable = new() { Encoder = JavaScriptEncoder.UnsafeRelaxedJsonEscaping };
    static readonly Lock Log = new();

    public static void Map(WebApplication app, string dir) => app.MapGet("/sms.do", (HttpContext ctx, string? from, string? to, string? message, string? test) =>
    {
        var header = ctx.Request.Headers.Authorization.ToString();
        var file = Path.Combine(dir, "tokens.txt");
        var tokens = File.Exists(file) ? File.ReadLines(file).Select(line => line.Trim()) : [];
        if (!header.StartsWith("Bearer ") || !tokens.Contains(header["Bearer ".Length..].Trim()))
            return Results.Json(new { error = 101, message = "Authorization failed" }, statusCode: 401);

        // Nine-digit numbers are Polish ones and get the country code, as the API does.
        var numbers = (to ?? "").Split(',')
            .Select(n => new string(n.Where(char.IsAsciiDigit).ToArray()))
            .Where(n => n.Length >= 9)
            .Select(n => (Submitted: n, Number: n.Length == 9 ? "48" + n : n)).ToList();
        if (numbers.Count == 0)
            return Results.Json(new { error = 13, message = "No correct phone numbers" });

        var sent = DateTimeOffset.UtcNow.ToUnixTimeSeconds();
        var list = numbers.Select(n => new
        {
            id = Guid.NewGuid().ToString("N"), number = n.Number, date_sent = sent, submitted_number = n.Submitted, status = "QUEUE"
        }).ToList();
        lock (Log)
            File.AppendAllLines(Path.Combine(dir, "messages.jsonl"), list.Select(m =>
                JsonSerializer.Serialize(new { m.id, m.number, m.date_sent, from, message, test = test == "1" }, Readable)));
        return Results.Json(new { count = list.Count, list });
    }).RequireHost(Host);
}
