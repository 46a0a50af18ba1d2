// Stand-in for the office's SMTP server, which the program reaches with System.Net.Mail.SmtpClient
// (EnableSsl, so STARTTLS, and a user name and password): 127.0.0.1:587, known to the program as
// smtp.example.test (stubs/setup maps the name), STARTTLS with the certificate stubs/setup makes for
// that name, and AUTH PLAIN/LOGIN, required before MAIL. The SmtpServer package does the protocol.
// Files, under /var/lib/renrarex-stubs/smtp/ (made by stubs/setup), read for each session:
//   server.crt, server.key  the certificate for smtp.example.test, from the stand-ins' CA.
//   accounts.txt            one account a line: "<user> <password>".
//   mail/*.eml              each accepted message as it came in DATA.
using System.Buffers;
using System.Net;
using System.Runtime.InteropServices;
using System.Security.Authentication;
using System.Security.Cryptography.X509Certificates;
using SmtpServer;
using SmtpServer.Authentication;
using SmtpServer.Protocol;
using SmtpServer.Storage;

static class SmtpStandIn
{
    // Mono's SmtpClient starts TLS with SslProtocols.Default, that is TLS 1.0, which OpenSSL 3 takes
    // only at security level 0. openssl-tls10.cnf sets that level for this process; OpenSSL reads it
    // when first used, so this must run before anything else touches it.
    public static void AllowTls10() =>
        setenv("OPENSSL_CONF", Path.Combine(AppContext.BaseDirectory, "openssl-tls10.cnf"), 1);

    [DllImport("libc")]
    static extern int setenv(string name, string value, int overwrite);

    public static async Task Run(string dir, CancellationToken stopping)
    {
        var options = new SmtpServerOptionsBuilder()
            .ServerName("smtp.example.test")
            .Endpoint(endpoint => endpoint
                .Endpoint(new IPEndPoint(IPAddress.Loopback, 587))
                .Certificate(new CertificateFile(dir))
#pragma warning disable SYSLIB0039 // TLS 1.0 and 1.1: see AllowTls10.
                .SupportedSslProtocols(SslProtocols.Tls | SslProtocols.Tls11 | SslProtocols.Tls12)
#pragma warning restore SYSLIB0039
                .AllowUnsecureAuthentication(false)
                .AuthenticationRequired(true))
            .Build();
        var services = new SmtpServer.ComponentModel.ServiceProvider();
        services.Add(new DelegatingUserAuthenticator((user, password) => DataFile.Pairs(Path.Combine(dir, "accounts.txt")).Contains((user, password))));
        services.Add(new MailStore(Path.Combine(dir, "mail")));
        try
        {
            await new SmtpServer.SmtpServer(options, services).StartAsync(stopping);
        }
        catch (Exception e) when (e is not OperationCanceledException)
        {
            Console.WriteLine($"SMTP stand-in: stopped: {e}");
        }
    }

    sealed class CertificateFile(string dir) : ICertificateFactory
    {
        public X509Certificate GetServerCertificate(ISessionContext sessionContext) =>
            X509Certificate2.CreateFromPemFile(Path.Combine(dir, "server.crt"), Path.Combine(dir, "server.key"));
    }

    sealed class MailStore(string dir) : MessageStore
    {
        public override async Task<SmtpResponse> SaveAsync(ISessionContext context, IMessageTransaction transaction,
            ReadOnlySequence<byte> buffer, CancellationToken cancellationToken)
        {
            Directory.CreateDirectory(dir);
            var name = $"{DateTime.UtcNow:yyyyMMdd-HHmmss-fff}-{Guid.NewGuid():N}.eml";
            await File.WriteAllBytesAsync(Path.Combine(dir, name), buffer.ToArray(), cancellationToken);
            return SmtpResponse.Ok;
        }
    }
}
