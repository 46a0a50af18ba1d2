// Stand-ins for the outside HTTPS hosts the program talks to, all on 127.0.0.1:443 (stubs/setup
// points their names here in /etc/hosts). Each host's part is in its own file and is picked by the
// request's Host header. Data (certificate, keys, the stand-ins' files) is under STUBS_DATA,
// /var/lib/renrarex-stubs by default.
using System.Net;
using System.Security.Cryptography.X509Certificates;

var data = Environment.GetEnvironmentVariable("STUBS_DATA") ?? "/var/lib/renrarex-stubs";
SmtpStandIn.AllowTls10();
var builder = WebApplication.CreateBuilder(args);
builder.WebHost.ConfigureKestrel(kestrel => kestrel.Listen(IPAddress.Loopback, 443, listen => listen.UseHttps(
    X509Certificate2.CreateFromPemFile(Path.Combine(data, "ca", "server.crt"), Path.Combine(data, "ca", "server.key")))));
var app = builder.Build();

KsefStandIn.Map(app.MapGroup("/api").RequireHost(KsefStandIn.Hosts), Path.Combine(data, "ksef"));
SmsApiStandIn.Map(app, Path.Combine(data, "smsapi"));
VendorStandIn.Map(app, Path.Combine(data, "vendor"));
// The SMTP stand-in is no HTTPS host: it listens on 127.0.0.1:587 beside them (Smtp.cs).
_ = SmtpStandIn.Run(Path.Combine(data, "smtp"), app.Lifetime.ApplicationStopping);

app.Run();

// The stand-ins' "<key> <value>" files (tokens, accounts), read afresh on each call; a missing file has none.
static class DataFile
{
    public static IEnumerable<(string, string)> Pairs(string file) => !File.Exists(file) ? [] : File.ReadLines(file)
        .Select(line => line.Split((char[]?)null, StringSplitOptions.RemoveEmptyEntries))
        .Where(parts => parts.Length == 2)
        .Select(parts => (parts[0], parts[1]));
}
