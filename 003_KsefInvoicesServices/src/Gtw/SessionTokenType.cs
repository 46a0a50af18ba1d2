namespace Gtw.Svc.Online.Session
{
    /// <summary>
    /// The session part of the InitToken answer (JSON); its token goes in the SessionToken header.
    /// </summary>
    public sealed class SessionTokenType
    {
        public string token { get; set; } = "";
    }
}
