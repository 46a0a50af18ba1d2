using Gtw.Svc.Online.Session;

namespace ePuap.Ksef.Cli.Services.KsefAuth
{
    /// <summary>
    /// Answer of online/Session/InitToken (JSON).
    /// </summary>
    public sealed class KsefOnlineSessionSignedInitResponse
    {
        public SessionTokenType sessionToken { get; set; } = new();
    }
}
